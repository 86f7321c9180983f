' Event handlers for the options form: a column of radio buttons switches pages of the tab control
' Tc1, and the controls on each page write user choices into pSettings, into frmMain's con fields,
' or straight to other forms and the bsp object. Most setting handlers act only while their
' control has focus or once AfterNew is True, so values put into the controls from code are not
' written back. Many actions pass a file path or web address to the shell through Process.Start
' and either show the error or ignore it. SelectManuelAlarmFile serves two buttons and uses the
' caller's button name to choose both the starting folder and the setting that gets the file name.
Imports System.IO

Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form
    ' The last feedback text and address sent, so that the same letter is not sent twice.
    Private preFeedback As String = ""
    Private preMail As String = ""
    ' The product's website, opened by a right click on the licence title.
    Private URL As String = "https://www.alarms-product.example/"


    ''' <summary>
    ''' The sender arrives already typed as RadioButton. CheckedChanged fires for the button losing
    ''' the check as well as the one gaining it, so one switch runs both branches: the old button
    ''' goes back to regular off-white text and the new one turns bold white and shows its tab.
    ''' </summary>
    Private Sub rbn_CheckedChanged(ByVal rbn As RadioButton, ByVal e As System.EventArgs) Handles _
        rbnLanguage.CheckedChanged,
        rbnLicence.CheckedChanged, rbnAbout.CheckedChanged, rbnOther.CheckedChanged,
        rbnFeedback.CheckedChanged, rbnCalendar.CheckedChanged, rbnCleverSign.CheckedChanged,
        rbnSiren.CheckedChanged, rbnMusicFolder.CheckedChanged, rbnManuelBell_audioDevices.CheckedChanged
        If rbn.Checked Then
            rbn.Font = New Font(rbn.Font.Name, rbn.Font.Size, System.Drawing.FontStyle.Bold)
            rbn.ForeColor = Color.White
            ' Matches on Name rather than on the object, one case per handled button; a button
            ' with no case here changes its look but leaves the tab as it is.
            Select Case rbn.Name
                Case rbnLanguage.Name
                    Tc1.SelectedTab = tpInterface

                Case rbnLicence.Name
                    Tc1.SelectedTab = tpLicence

                Case rbnAbout.Name
                    Tc1.SelectedTab = tpAbout

                Case rbnOther.Name
                    Tc1.SelectedTab = tpOthers

                Case rbnFeedback.Name
                    Tc1.SelectedTab = tpFeedback

                Case rbnCleverSign.Name
                    Tc1.SelectedTab = tpCleverSign

                Case rbnSiren.Name
                    Tc1.SelectedTab = tpSiren

                Case rbnCalendar.Name
                    Tc1.SelectedTab = tpCalendar

                Case rbnManuelBell_audioDevices.Name
                    Tc1.SelectedTab = tpManuelBellAudioDevices
                Case rbnMusicFolder.Name
                    Tc1.SelectedTab = tpMusicFolder
            End Select
        Else
            ' Rebuilds the font in the same face and size with a regular style, which undoes the
            ' bold set while the button was checked.
            rbn.Font = New Font(rbn.Font.Name, rbn.Font.Size, System.Drawing.FontStyle.Regular)
            rbn.ForeColor = Color.FromArgb(240, 240, 240)
        End If
    End Sub

    Private Sub rbnEY_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbnEY.CheckedChanged
        ' AfterNew must be True, so a check state set while the form is being prepared does not
        ' change frmMain.conLocation.
        If AfterNew AndAlso rbnEY.Checked Then
            frmMain.conLocation = PlaceDataByNumber(0)
        End If
    End Sub

    Private Sub rbnHL_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbnHL.CheckedChanged
        ' Same pattern as rbnEY, using entry 17 of PlaceDataByNumber instead of entry 0.
        If AfterNew AndAlso rbnHL.Checked Then
            frmMain.conLocation = PlaceDataByNumber(17)
        End If
    End Sub

    Private Sub rbnJewishYes_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbnJewish.CheckedChanged
        ' This handler and the one below form a pair: only the button that has just become checked
        ' acts, so conIsJewish always follows whichever of the two was chosen last.
        If AfterNew AndAlso rbnJewish.Checked Then
            frmMain.conIsJewish = True
        End If
    End Sub

    Private Sub rbnJewishNo_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbnCivil.CheckedChanged
        If AfterNew AndAlso rbnCivil.Checked Then
            frmMain.conIsJewish = False
        End If
    End Sub

    Private Sub btnSelectManuelAlarmFile_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectManuelAlarmFile.Click
        SelectManuelAlarmFile(btnSelectManuelAlarmFile.Name)
    End Sub

    ''' <summary>
    ''' btnName must be the Name of btnSelectManuelAlarmFile or btnAlarmSound. Any other name leaves
    ''' InitialDirectory unset and, after a file is picked, updates no label or setting.
    ''' </summary>
    Private Sub SelectManuelAlarmFile(btnName As String)

        Dim OpenFileDialog1 As New OpenFileDialog

        Select Case btnName
            Case btnSelectManuelAlarmFile.Name
                OpenFileDialog1.InitialDirectory = MainMediaPath
            Case btnAlarmSound.Name
                OpenFileDialog1.InitialDirectory = MainPath & "Alarms/".Replace("\", "")
        End Select

        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.Filter = "Audio Files(*.MP3;*.SND;*.WAV;*.WMA;*.WMV)|*.MP3;*.SND;*.WAV;*.WMA;*.WMV"

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' Both the chosen path and the starting folder are lower-cased, so the folder test
            ' ignores case: for example, "C:\Media\Bell.mp3" counts as inside "c:\media".
            Dim FileName As String = OpenFileDialog1.FileName.ToLower
            Dim IsCopy As Boolean = False
            ' A file from outside the starting folder goes through a prompt; unless it returns
            ' vbYes, the method ends before anything is copied or saved.
            If Not FileName.Contains(OpenFileDialog1.InitialDirectory.ToLower) Then
                If MsgBox(gTrans(הקובץ_הנבחר_הוא_מספריה_אחרת_העתק_לספריית_המדיה, MyInterfaceLanguage), vbOKCancel Or vbAbortRetryIgnore Or vbMsgBoxRtlReading) = vbYes Then
                    IsCopy = True
                Else
                    Exit Sub
                End If
            End If

            Dim myFileInfo As FileInfo

            ' FileInfo is built from the original path, not the lower-cased copy, so the label and
            ' the setting keep the file name's own casing.
            myFileInfo = New FileInfo(OpenFileDialog1.FileName)
            If IsCopy Then
                ' The copy goes into the starting folder before the settings change; only the bare
                ' file name is stored below, so the setting names the file without its folder.
                CopyFileToSelectDir(OpenFileDialog1.FileName, OpenFileDialog1.InitialDirectory)
            End If
            Select Case btnName
                Case btnSelectManuelAlarmFile.Name
                    lblManuelAlarmFile.Text = myFileInfo.Name
                    pSettings.ManuelFileName = lblManuelAlarmFile.Text


                Case btnAlarmSound.Name
                    lblAlarmSound.Text = myFileInfo.Name
                    pSettings.AlarmSoundFileName = lblAlarmSound.Text
            End Select
        End If
        OpenFileDialog1 = Nothing

    End Sub

    Private Sub btnPlayUserAlarm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPlayUserAlarm.Click
        frmMain.tsbUserAlarm_Click_SUB(True)
    End Sub

    Private Sub lnkUpdate_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        Try

            frmMain.CheckForNewVersion()

            ' Reads the new-version icon's visibility after the check as its result: if the icon
            ' is still hidden, the user is told that no update is available.
            If Not frmMain.NotifyIconNewVersion.Visible Then
                MsgBox(gTrans({"אין_עדכונים_זמינים"}, MyInterfaceLanguage), , "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnSendFeedback_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSendFeedback.Click
        ' An address that fails IsValidEmail stops the send, and the message box shows the
        ' rejected address as its title.
        If IsValidEmail(txtMailAddress.Text) = False Then
            MsgBox(gTrans(כתובת_דוא_ל_לא_חוקית, MyInterfaceLanguage), , txtMailAddress.Text)
            Exit Sub
        End If

        ' Blocks a second send only when both the text and the address equal the last attempt;
        ' changing either one allows it.
        If preFeedback = txtFeedback.Text And preMail = txtMailAddress.Text Then
            MsgBox(gTrans(המכתב_זהה_למכתב_הקודם, MyInterfaceLanguage))
            Exit Sub
        End If

        Try
            If selWs.SendContactUsMail(txtMailAddress.Text, "info@alarms-vendor.example", "Feedback", txtFeedback.Text) Then
                MsgBox(gTrans(המשוב_נשלח_בהצלחה, MyInterfaceLanguage))
            Else
                MsgBox("Feedback Failed")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' These lines sit after the Try block, so a failed or throwing send is recorded too, and
        ' an identical retry is then refused by the check above.
        preFeedback = txtFeedback.Text
        preMail = txtMailAddress.Text
    End Sub

    Private Sub btnPdf_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Opens the bundled PDF with its associated program; any failure is ignored without a
            ' message.
            System.Diagnostics.Process.Start(MainPath & "choveret.pdf")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles pnlLeft.Paint

    End Sub

    Private Sub tsbHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbHelp.Click
        Try
            System.Diagnostics.Process.Start(MainPath & "choveret.pdf")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub lblAps_Click(sender As System.Object, e As System.EventArgs)

    End Sub
    Private Sub chkShowSimulationButton_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkShowSimulationButton.CheckedChanged
        ' The toolbar button and tsl2 on frmMain are shown and hidden together, both following
        ' this check box.
        frmMain.tsbSimulation.Visible = chkShowSimulationButton.Checked
        frmMain.tsl2.Visible = chkShowSimulationButton.Checked
    End Sub
    Private Sub btnCheckLicenceStatus_Click(sender As System.Object, e As System.EventArgs) Handles btnCheckLicenceStatus.Click
        CheckLicenceStatus_SUB()

    End Sub
    Sub CheckLicenceStatus_SUB()
        ' Builds a client file path from Prog_Kind that the steps below never use.
        Dim myFileName As String = "\App_data\Clients_" & Prog_Kind & ".txt"

        ' Clearing conRequest_Sended and starting tmrCheckClientStatus hands the status check to
        ' frmMain; the message box then shows lblStatus as it reads at this moment.
        frmMain.conRequest_Sended = False
        frmMain.tmrCheckClientStatus.Enabled = True
        MsgBox(frmMain.ucMain1.lblStatus.Text, vbMsgBoxRight Or vbMsgBoxRtlReading)
    End Sub
    Private Sub btnTeamViewer_Click(sender As System.Object, e As System.EventArgs) Handles btnTeamViewer.Click
        Try
            ' Every running process whose name contains the searched text, in any case, is killed.
            ' The first exception stops the loop, shows the advice to run as administrator, and
            ' skips the launch below.
            Dim prcs() = Process.GetProcesses
            For Each prs As Process In prcs
                If prs.ProcessName.ToLower.Contains("teamviewer") Then
                    prs.Kill()
                End If
            Next
        Catch ex As Exception

            MsgBox("Try to change your shortcut to : as adminstartor . Run again !")
            Exit Sub
        End Try

        Dim p As New Process()
        Try
            ' Starts the bundled executable from MainPath; if that fails, the Process object is
            ' disposed and nothing is shown.
            p.StartInfo.FileName = MainPath & "TeamViewerQS_he.exe"
            p.Start()
        Catch ex As Exception
            p.Dispose()

        End Try

    End Sub

    Private Sub BtnOK_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles BtnOK.MouseUp


    End Sub

    Private Sub tpCleverSign_Click(sender As System.Object, e As System.EventArgs) Handles tpCleverSign.Click
        Try
            System.Diagnostics.Process.Start("http://www.sign-product.example")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnProspect_Click(sender As System.Object, e As System.EventArgs) Handles btnProspect.Click
        Dim p As New Process()
        Try
            ' Opens the bundled PDF through the Process object; a failure is disposed of silently,
            ' as in btnTeamViewer_Click.
            p.StartInfo.FileName = MainPath & "CleverSign.pdf"
            p.Start()
        Catch ex As Exception
            p.Dispose()
        End Try
    End Sub

    Private Sub tpAlarms_Click(sender As System.Object, e As System.EventArgs) Handles tpSiren.Click

    End Sub

    Private Sub Label4_Click(sender As System.Object, e As System.EventArgs) Handles Label4.Click
        Process.Start("http://www.oref.org.il/1096-he/Pakar.aspx")
    End Sub

    Private Sub rbnCheck_CheckedChanged(ByVal rbn As RadioButton,
                                        ByVal e As System.EventArgs) Handles rbnDontCheck.CheckedChanged, rbnCheckTestWeb.CheckedChanged, rbnCheckOrefWeb.CheckedChanged

        ' Needs both Checked and Focused, so only a choice the user makes sets conCheckWebState;
        ' the button being unchecked, or a check set from code, changes nothing. Every case also
        ' enables btnPlaySiren.
        If rbn.Checked And rbn.Focused Then
            Select Case rbn.Name
                Case rbnCheckOrefWeb.Name
                    frmMain.conCheckWebState = "Oref"
                    btnPlaySiren.Enabled = True


                Case rbnCheckTestWeb.Name
                    frmMain.conCheckWebState = "Test"
                    btnPlaySiren.Enabled = True

                Case rbnDontCheck.Name
                    frmMain.conCheckWebState = "None"
                    btnPlaySiren.Enabled = True

            End Select
        End If
    End Sub

    Private Sub btnPlaySiren_Click(sender As System.Object, e As System.EventArgs) Handles btnPlaySiren.Click

        ' Passes the current flag and then inverts it, so clicks alternate the value sent to
        ' Play_Or_Stop_Sub: if it starts as True, the calls get True, False, True and so on.
        Play_Or_Stop_Sub(myPlay_Or_Stop)
        myPlay_Or_Stop = Not myPlay_Or_Stop

    End Sub

    Private Sub btnAlarmSound_Click(sender As System.Object, e As System.EventArgs) Handles btnAlarmSound.Click
        SelectManuelAlarmFile(btnAlarmSound.Name)

    End Sub

    Private Sub chkInternet_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkInternet.CheckedChanged
        ' A click by the user is undone by copying frmMain.conInternetConnection back into the
        ' box. That assignment raises this event again with focus still set, but it writes the
        ' same value, so no loop follows and the box only ever shows the connection state.
        If chkInternet.Focused Then
            chkInternet.Checked = frmMain.conInternetConnection

        End If
    End Sub

    Private Sub lblOthers_Click(sender As System.Object, e As System.EventArgs) Handles lblOthers.Click

    End Sub

    Private Sub lblOthers_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblOthers.DoubleClick
        frmProtocol.ShowDialog()
    End Sub

    Private Sub btnShowDrives_Click(sender As System.Object, e As System.EventArgs) Handles btnShowDrives.Click

        ' Takes every MAC address known to frmMain.sc1, puts a header line above them and places
        ' the text on the clipboard for the user to paste.
        Dim myMac As String = frmMain.sc1.GetMacAddressAll


        myMac = "My MacAddress: " & vbCrLf & myMac

        Clipboard.Clear()
        Clipboard.SetText(myMac)

        MsgBox("Check CB")

    End Sub

    Private Sub chkShowRestartBtn_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkShowRestartBtn.CheckedChanged
        If chkShowRestartBtn.Focused Then
            pSettings.ShowRestartBtn = chkShowRestartBtn.Checked
        End If
    End Sub

    Private Sub nudVolume_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudMauelBellVolume.ValueChanged
        ' Writes to row 3 of dvAudioSourcesEnable and to bsp. Convert.ToInt32 rounds a Decimal to
        ' the nearest even integer, so 6.5 gives 6 and 7.5 gives 8.
        If nudMauelBellVolume.Focused Then

            dvAudioSourcesEnable.Item(3).Item("Volume") = nudMauelBellVolume.Value
            bsp.prVolume = Convert.ToInt32(nudMauelBellVolume.Value)
        End If
    End Sub

    Private Sub nudMusicDir_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudMusicDir.ValueChanged

        If nudMusicDir.Focused Then
            ' Same as the volume handler above, but for row 4 of dvAudioSourcesEnable; both
            ' handlers write to the single bsp.prVolume.
            dvAudioSourcesEnable.Item(4).Item("Volume") = nudMusicDir.Value
            bsp.prVolume = Convert.ToInt32(nudMusicDir.Value)
        End If
    End Sub

    Private Sub btnSelMusicDirectory_Click(sender As System.Object, e As System.EventArgs) Handles btnSelMusicDirectory.Click

        Dim FolderBrowserDialog1 As New System.Windows.Forms.FolderBrowserDialog
        With FolderBrowserDialog1
            .ShowNewFolderButton = False

            ' The dialog opens on the saved music folder.
            .SelectedPath = pSettings.SelMusicDir

            ' Now show the dialog to the user. 
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The setting and the label take the new path before the existence test, so a
                ' folder that does not exist is still saved and only produces a warning.
                pSettings.SelMusicDir = .SelectedPath
                lblMusicDirectory.Text = .SelectedPath
                Dim SelDir As String = ""
                SelDir = pSettings.SelMusicDir

                If My.Computer.FileSystem.DirectoryExists(SelDir) Then
                    With bsp
                        .prMusicDir = SelDir
                        ' bsp gets the new folder and a file index of -1 before EmptyDir is read,
                        ' so the empty-folder warning refers to the new folder.
                        .prAudioFilesIndex = -1
                        If bsp.EmptyDir Then
                            MsgBox(gTrans(המחיצה_ריקה_מקבצי_שמע, MyInterfaceLanguage), , )
                        End If
                    End With
                Else
                    MsgBox(gTrans(המחיצה_אינה_קיימת, MyInterfaceLanguage), , )
                End If
            End If
        End With
        FolderBrowserDialog1 = Nothing
    End Sub

    Private Sub btnlMusicDirectory_Click(sender As System.Object, e As System.EventArgs) Handles btnPlayMusicFolder.Click
        frmMain.tsbMusicPlay_Click_SUB()

    End Sub

    Private Sub Label3_Click(sender As System.Object, e As System.EventArgs) Handles Label3.Click

    End Sub

    ''' <summary>
    ''' Also handles TextChanged, so a place name the user types rather than picks from the list is
    ''' saved as well.
    ''' </summary>
    Private Sub cmbYishuvim_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbYishuvim.SelectedIndexChanged, cmbYishuvim.TextChanged

        If cmbYishuvim.Focused Then
            pSettings.AlarmYishuvName = cmbYishuvim.Text
        End If
    End Sub

    Private Sub rbnArabic_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbnArabic.CheckedChanged
        ' Sets the interface language to 2 both on frmMain and through the conInterfaceLanguage
        ' reachable here. The font button below follows the check state whether or not AfterNew is
        ' True.
        If AfterNew AndAlso rbnArabic.Checked Then
            frmMain.conInterfaceLanguage = 2
            conInterfaceLanguage = 2

        End If
        btnInstallFonts.Visible = rbnArabic.Checked
    End Sub

    Private Sub lblLicence_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblLicence.DoubleClick
        ' Whatever is typed in the prompt goes to Save_Special_Code; pressing Cancel on an
        ' InputBox returns an empty string.
        Save_Special_Code(InputBox("Rg_SC"))

    End Sub

    Private Sub btnInstallFonts_Click(sender As System.Object, e As System.EventArgs) Handles btnInstallFonts.Click
        ' Each font file is opened with the shell's handler for its file type.
        System.Diagnostics.Process.Start(MainPath & "Fonts/majalla.ttf")
        System.Diagnostics.Process.Start(MainPath & "Fonts/majallab.ttf")

    End Sub

    Private Sub btnPassword_Click(sender As System.Object, e As System.EventArgs) Handles btnPassword.Click
        ' The first click only makes the box visible and still checks its current text, so the
        ' panel stays locked until a correct entry follows.
        txtPass.Visible = True
        checkPassword(txtPass.Text)
    End Sub

    Private Sub txtPass_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPass.KeyDown
        If e.KeyCode = Keys.Enter Then
            checkPassword(txtPass.Text)
        End If
    End Sub

    Private Sub txtPass_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtPass.TextChanged

    End Sub
    Sub checkPassword(Password As String)
        ' The minute is formatted as two digits, so an accepted entry is one of three fixed
        ' prefixes followed by the current minute, for example "07" at 10:07. An entry is
        ' therefore valid only during that clock minute.
        Dim min As String = Format(Now().Minute, "00")

        If Password = "<SIREN_PASSWORD_1>" & min Or Password = "<SIREN_PASSWORD_2>" & min Or Password = "<SIREN_PASSWORD_3>" & min Then
            pnlSiren.Enabled = True
        Else
            ' Any wrong entry locks the siren panel again, even if an earlier entry unlocked it,
            ' and beeps.
            pnlSiren.Enabled = False
            Beep()
        End If
    End Sub

    Private Sub txtSupportPhone_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtSupportPhone.TextChanged
        If txtSupportPhone.Focused Then
            pSettings.Support_Phone = txtSupportPhone.Text
        End If
    End Sub

    Private Sub txtMp3CutterWebAddress_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtMp3CutterWebAddress.TextChanged
        If txtMp3CutterWebAddress.Focused Then
            pSettings.Mp3CutterWebAddress = txtMp3CutterWebAddress.Text
        End If

    End Sub

    Private Sub txtMp3CutterWebAddress_DoubleClick(sender As System.Object, e As System.EventArgs) Handles txtMp3CutterWebAddress.DoubleClick
        Try
            ' The typed address is handed to the shell as it stands; an invalid one shows the
            ' exception message.
            System.Diagnostics.Process.Start(txtMp3CutterWebAddress.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtMp3Converter_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtMp3Converter.TextChanged
        If txtMp3Converter.Focused Then
            pSettings.Mp3ConverterWebAddress = txtMp3Converter.Text
        End If

    End Sub

    Private Sub txtMp3Converter_DoubleClick(sender As System.Object, e As System.EventArgs) Handles txtMp3Converter.DoubleClick
        Try
            System.Diagnostics.Process.Start(txtMp3Converter.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub llkEmail1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llkEmail.LinkClicked
        llkEmail1_LinkClicked_Sub()
    End Sub

    Private Sub llkEmail1_LinkClicked_Sub()
        Dim myAdd As String = ""
        Try

            ' Prog_Kind chooses the address. Any other value leaves myAdd unset, and the mailto
            ' link is started without an address.
            Select Case Prog_Kind
                Case "Alarm_IL"
                    myAdd = "info@alarms-vendor.example"
                Case "Alarm_Pub"
                    myAdd = "support@bell-vendor.example"
            End Select


            Process.Start("mailto:" & myAdd)

        Catch ex As Exception
            MsgBox(ex.Message)

            ' If the mail handler cannot start, the address is placed on the clipboard instead and
            ' a translated message tells the user it was copied.
            Clipboard.Clear()
            Clipboard.SetText(myAdd)
            MsgBox(gTrans(Trans.כתובת_הדוא_ל_הועתקה_ללוח_המחשב, MyInterfaceLanguage))
        End Try
    End Sub

    Private Sub llkWebsite_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llkWebsite.LinkClicked
        llkWebsite_LinkClicked_SUB()
    End Sub
    Private Sub llkWebsite_LinkClicked_SUB()

        Try

            ' Prog_Kind chooses which site to open; for any other value nothing is opened and no
            ' message appears.
            Select Case Prog_Kind
                Case "Alarm_IL"
                    Process.Start("https://www.alarms-product.example/")
                Case "Alarm_Pub"
                    Process.Start("https://www.bell-product.example")

            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub pctEmail_Click(sender As System.Object, e As System.EventArgs) Handles pctEmail.Click
        ' The picture next to the email link shares the link's routine, so both give the same
        ' behaviour and fallback.
        llkEmail1_LinkClicked_Sub()
    End Sub

    Private Sub pctWebsite_Click(sender As System.Object, e As System.EventArgs) Handles pctWebsite.Click
        llkWebsite_LinkClicked_SUB()
    End Sub

    Private Sub cmbFontSize_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbFontSize.SelectedIndexChanged

        If cmbFontSize.Focused Then
            ' Removes the " %" suffix, so "120 %" is stored as "120". Val and CInt then pass 120
            ' as the events grid font size; text that does not start with a number becomes 0.
            pSettings.FontSize = cmbFontSize.Text.Replace(" %", "")
            SetDgDezign(frmMain.ucMain1.ucEvents1.dgEvents, CInt(Val(pSettings.FontSize)))
        End If

    End Sub


    Private Sub btnShowRegEdit_Click(sender As System.Object, e As System.EventArgs) Handles btnShowRegEdit.Click
        frmRegister.ShowDialog()
    End Sub

    Private Sub cmbDisplayLinesCount_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbDisplayLinesCount.SelectedIndexChanged
        If cmbDisplayLinesCount.Focused Then
            ' The new count is always saved, but frmDisplay only receives it, as a Short, while
            ' frmDisplay_visible is True; a hidden display keeps its old count.
            pSettings.DisplayCount = CInt(cmbDisplayLinesCount.Text)
            If frmDisplay_visible Then
                frmDisplay.prCount = CShort(pSettings.DisplayCount)
            End If
        End If
    End Sub

    Private Sub chkShowDisplay_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkShowDisplay.CheckedChanged
        If chkShowDisplay.Focused Then
            pSettings.ShowDisplay = chkShowDisplay.Checked

        End If
    End Sub


    Private Sub chkURL_Using_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkURL_Using.CheckedChanged
        If chkURL_Using.Focused Then
            pSettings.UrlUsing = chkURL_Using.Checked

        End If
    End Sub


    Private Sub lblLicence_Click(sender As System.Object, e As System.EventArgs) Handles lblLicence.Click
    End Sub

    Private Sub lblLicence_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles lblLicence.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Only a right click acts: the URL field is passed to the shell, which normally opens
            ' it in the default browser.
            System.Diagnostics.Process.Start(URL)
        End If
    End Sub


    Private Sub chkAdvance_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkAdvance.CheckedChanged
        ' Same focus rule as the other check boxes: only a change the user makes is copied into
        ' pSettings.Advance.
        If chkAdvance.Focused Then
            pSettings.Advance = chkAdvance.Checked


        End If
    End Sub


End Class
