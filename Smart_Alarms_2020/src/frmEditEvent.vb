' Edits one scheduled alarm event: a name, an icon, the days of the week it runs, a start and end
' time, and three sound parts (start, background music, end) or, when the settings select URL
' mode, a URL editor instead. The constructor builds the three sub-event controls and the URL
' editor, and the Load handler applies the interface language and chooses which of the two to
' show. While the advanced box is unchecked, the end time follows the start time plus the start
' sound's duration. The caller reads IsOkExit after the form closes to learn whether the edit was
' confirmed.
Imports System.Drawing
Public Class frmEditEvent
    ''' <summary>
    ''' Reset to False on Load and set to True only by btnOK just before closing, so closing any
    ''' other way reads as a cancel.
    ''' </summary>
    Public IsOkExit As Boolean
    Private AfterLoad As Boolean = False
    Private PlayPause As Boolean = True
    Dim InterfaceLanguage As Byte
    Private myIsJewish As Boolean
    ''' <summary>
    ''' Indexes are fixed: 0 is the start sound, 1 the background music, 2 the end sound; the
    ''' language setter and the OK checks depend on this order.
    ''' </summary>
    Friend ucSubEvents(2) As ucSubEvent
    Friend ucEditUrl1 As ucEditUrl
    Dim myEvent_Type As Byte
    ''' <summary>
    ''' Each sub-event control fills its own panel, and only the background one is put in folder
    ''' mode.
    ''' </summary>
    Sub New()

        InitializeComponent()
        For n As Int16 = 0 To 2
            ucSubEvents(n) = New ucSubEvent
            ucSubEvents(n).Dock = DockStyle.Fill
        Next
        ucSubEvents(0).prIsFolder = False
        ucSubEvents(1).prIsFolder = True
        ucSubEvents(2).prIsFolder = False
        pnlStart.Controls.Add(ucSubEvents(0))
        pnlIntermediate.Controls.Add(ucSubEvents(1))
        pnlEnd.Controls.Add(ucSubEvents(2))
        ' Only the start and end controls report duration changes; the background music has no
        ' effect on the computed end time.
        AddHandler ucSubEvents(0).DurationChange, AddressOf SubEvents_DurationChange
        AddHandler ucSubEvents(2).DurationChange, AddressOf SubEvents_DurationChange
        AddHandler ucSubEvents(0).EnableChange, AddressOf SubEvents_EnableChange
        AddHandler ucSubEvents(1).EnableChange, AddressOf SubEvents_EnableChange
        AddHandler ucSubEvents(2).EnableChange, AddressOf SubEvents_EnableChange

        ' Starts hidden and left-to-right even on right-to-left forms; Load makes it visible only
        ' when the settings use URLs.
        ucEditUrl1 = New ucEditUrl
        ucEditUrl1.Visible = False
        ucEditUrl1.Dock = DockStyle.Fill
        ucEditUrl1.RightToLeft = System.Windows.Forms.RightToLeft.No

        pnlSubEvevts.Controls.Add(ucEditUrl1)

    End Sub
    ''' <summary>
    ''' In simple mode the end time is derived, e.g. start 08:00:00 with a start duration of 30
    ''' gives an end of 08:00:30. In advanced mode the user's own end time is left alone.
    ''' </summary>
    Sub SubEvents_DurationChange()
        If Not chkAdvance.Checked Then
            dtpEnd.Value = dtpStart.Value.AddSeconds(ucSubEvents(0).nudDuration.Value)
        End If
    End Sub
    Sub SubEvents_EnableChange()
    End Sub
    ''' <summary>
    ''' Setting this passes the language to the three sub-event controls first, then relabels the
    ''' form's controls from the dictionary and translation tables.
    ''' </summary>
    Property prInterfaceLanguage As Byte
        Set(ByVal value As Byte)
            InterfaceLanguage = value

            ucSubEvents(0).prInterfaceLanguage = value
            ucSubEvents(1).prInterfaceLanguage = value
            ucSubEvents(2).prInterfaceLanguage = value
            lblEventName.Text = cDictionary.SelectValue("שם האירוע", InterfaceLanguage)
            lblDayOfWeekTitle.Text = cDictionary.SelectValue("היום בשבוע", InterfaceLanguage)
            lbl1.Text = cDictionary.SelectValue("1", InterfaceLanguage)
            lbl2.Text = cDictionary.SelectValue("2", InterfaceLanguage)
            lbl3.Text = cDictionary.SelectValue("3", InterfaceLanguage)
            lbl4.Text = cDictionary.SelectValue("4", InterfaceLanguage)
            lbl5.Text = cDictionary.SelectValue("5", InterfaceLanguage)
            lbl6.Text = cDictionary.SelectValue("6", InterfaceLanguage)
            lbl7.Text = cDictionary.SelectValue("7", InterfaceLanguage)
            chkAdvance.Text = Trans.gTrans(Trans.מתקדם, InterfaceLanguage)
            ucSubEvents(0).chkEnable.Text = Trans.gTrans(Trans.צלצול_התחלה, InterfaceLanguage)
            ucSubEvents(1).chkEnable.Text = Trans.gTrans(Trans.מוסיקת_רקע, InterfaceLanguage)
            ucSubEvents(2).chkEnable.Text = Trans.gTrans(Trans.צלצול_סיום, InterfaceLanguage)
            Dim imp As String = Trans.gTrans(Trans.יבא, InterfaceLanguage)
            ucSubEvents(0).btnImports.Text = ""
            ucSubEvents(1).btnImports.Text = ""
            ucSubEvents(2).btnImports.Text = ""
            cDictionary.SelectValue("עוצמה", InterfaceLanguage)
            lblTime.Text = cDictionary.SelectValue("זמן האירוע", InterfaceLanguage)
            btnClear.Text = cDictionary.SelectValue("נקה", InterfaceLanguage)
            btnAllDays.Text = cDictionary.SelectValue("הכל", InterfaceLanguage)
            btnOK.Text = cDictionary.SelectValue("אשר", InterfaceLanguage)
            Me.Text = cDictionary.SelectValue("ערוך אירוע", InterfaceLanguage)
            btnSelectIcon.Text = Trans.gTrans(Trans.בחר_אייקון, InterfaceLanguage)
            lblStart.Text = Trans.gTrans(Trans.שעת_ההתחלה, InterfaceLanguage)
            lblEnd.Text = Trans.gTrans(Trans.שעת_הסיום, InterfaceLanguage)
            Dim dk As DockStyle
            ' Language 1 docks the day check boxes and their titles to the right, so the week
            ' reads right to left; every other value docks them to the left.
            Select Case InterfaceLanguage
                Case 1
                    dk = DockStyle.Right
                Case Else
                    dk = DockStyle.Left
            End Select
            For Each c In pnlDays.Controls
                c.Dock = dk
            Next
            For Each c In pnlDaysTitles.Controls
                c.Dock = dk
            Next
            ' Languages 0, 1 and 2 all switch the form to right-to-left, and only the font
            ' differs; any other value keeps the current direction and font.
            Select Case InterfaceLanguage
                Case 1
                    Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes

                    changeFontName("Arial", 1, Me)
                Case 0
                    Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
                    changeFontName("Arial", 1, Me)
                Case 2

                    Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
                    changeFontName("Sakkal majalla", 1, Me)
            End Select
        End Set
        Get
            Return InterfaceLanguage
        End Get
    End Property

    Property prIsJewish As Boolean
        Set(ByVal value As Boolean)
            myIsJewish = value

        End Set
        Get
            Return myIsJewish
        End Get
    End Property

    ''' <summary>
    ''' Checks run in a fixed order and each can stop the close: the end time must be after the
    ''' start time, then the user is asked to confirm if no sound file is chosen, then if no day is
    ''' ticked.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        Dim ChkBox As New System.Windows.Forms.CheckBox

        ' Only language 1 gets right-to-left message boxes.
        Dim msg As MsgBoxStyle = MsgBoxStyle.OkOnly
        If InterfaceLanguage = 1 Then
            msg = MsgBoxStyle.MsgBoxRtlReading
        End If
        If dtpEnd.Value <= dtpStart.Value Then
            MsgBox(Trans.gTrans(Trans.שעת_הסיום_אינה_מאוחרת_משעת_ההתחלה, InterfaceLanguage))
            Exit Sub
        End If
        ' Every sound part is checked, so choosing any one file is enough to pass.
        If ucSubEvents(0).cmbFileName.Text = "" And ucSubEvents(1).cmbFileName.Text = "" And ucSubEvents(2).cmbFileName.Text = "" Then
            Select Case MsgBox(Trans.gTrans(Trans.לא_נבחרה_מנגינה_האם_לאשר_למרות_זאת, InterfaceLanguage), msg + MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                Case MsgBoxResult.No
                    Exit Sub
            End Select
        End If
        If Not (chkDay1.Checked Or chkDay2.Checked Or chkDay3.Checked Or chkDay4.Checked Or chkDay5.Checked Or chkDay6.Checked Or chkDay7.Checked) Then
            Dim YN As MsgBoxResult
            YN = MsgBox(Trans.gTrans(Trans.אף_יום_לא_סומן_האם_לאשר_למרות_זאת, InterfaceLanguage), msg + MsgBoxStyle.YesNo)
            If YN <> MsgBoxResult.Yes Then
                Exit Sub
            Else
                IsOkExit = True
                Me.Close()
                Exit Sub
            End If
        End If
        ' Reached when at least one day is ticked.
        IsOkExit = True
        Me.Close()
    End Sub
    Private Sub txtEventTitle_KeyUp(sender As Object, e As KeyEventArgs) Handles txtEventText.KeyUp

    End Sub
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        chkDay1.Checked = False
        chkDay2.Checked = False
        chkDay3.Checked = False
        chkDay4.Checked = False
        chkDay5.Checked = False
        chkDay6.Checked = False
        chkDay7.Checked = False
    End Sub
    Private Sub btnAllDays_Click(sender As Object, e As EventArgs) Handles btnAllDays.Click
        chkDay1.Checked = True
        chkDay2.Checked = True
        chkDay3.Checked = True
        chkDay4.Checked = True
        chkDay5.Checked = True
        chkDay6.Checked = True
        chkDay7.Checked = True
    End Sub
    Private Sub btnCutMusic_Click(sender As Object, e As EventArgs)
        Shell(MainPath & "MP3Cutter\mp3cutter.exe", AppWinStyle.MinimizedFocus)
    End Sub

    ''' <summary>
    ''' Stops playback in all three sub-event controls so a preview started in the dialog does not
    ''' keep playing after it closes.
    ''' </summary>
    Private Sub frmEditEvent_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ucSubEvents(0).StopPlay()
        ucSubEvents(1).StopPlay()
        ucSubEvents(2).StopPlay()
    End Sub
    Private Sub frmEditEvent_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            IsOkExit = False

            ' Goes through the property setter, so labels, docking, direction and fonts all follow
            ' the saved language.
            prInterfaceLanguage = pSettings.InterfaceLanguage

            ' The three sound panels, their separators and the URL editor are shown in opposite
            ' ways, so only one of the two editing modes appears.
            pnlStart.Visible = Not pSettings.UrlUsing
            pnlEnd.Visible = Not pSettings.UrlUsing
            pnlIntermediate.Visible = Not pSettings.UrlUsing
            pnlsep3.Visible = Not pSettings.UrlUsing
            pnlSep1.Visible = Not pSettings.UrlUsing
            ucEditUrl1.Visible = pSettings.UrlUsing


        Catch ex As Exception
            Dim b As Exception
            b = ex
        End Try


    End Sub

    ''' <summary>
    ''' The preview is looked up only in the icons folder under MainPath, by file name alone; a name
    ''' with no file there clears the picture.
    ''' </summary>
    Private Sub lblIconFilename_TextChanged(sender As Object, e As EventArgs) Handles lblIconFilename.TextChanged
        Dim f As New IO.FileInfo(MainPath & "Icons/" & lblIconFilename.Text)
        If f.Exists Then
            pctIcon.Image = Image.FromFile(f.FullName)
        Else
            pctIcon.Image = Nothing
        End If

    End Sub
    ''' <summary>
    ''' The label holds only the file name, so an image chosen outside the icons folder is copied
    ''' into it first; otherwise the preview handler would find nothing.
    ''' </summary>
    Private Sub SelectIconFile()
        Dim openFileDialog1 As New OpenFileDialog()

        openFileDialog1.InitialDirectory = MainPath & "Icons/"
        openFileDialog1.Multiselect = False
        openFileDialog1.Filter = "Images Files(*.JPG;*.PNG)|*.JPG;*.PNG"


        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim search As String = openFileDialog1.FileName.ToLower
            Dim c As Boolean = False
            ' The comparison ignores case, and a file in a subfolder of the icons folder also
            ' counts as already inside it.
            If Not search.Contains(openFileDialog1.InitialDirectory.ToLower) Then
                If MsgBox(Trans.gTrans(Trans.הקובץ_הנבחר_הוא_מספריה_אחרת_העתק_לספריית_האייקונים, InterfaceLanguage), MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore) <> MsgBoxResult.Yes Then
                    Exit Sub
                End If
                c = True
            End If
            Dim a As New IO.FileInfo(openFileDialog1.FileName)
            If c Then
                CopyFileToSelectDir(openFileDialog1.FileName, openFileDialog1.InitialDirectory)
            End If
            ' Setting the label raises its TextChanged handler, which loads the preview.
            lblIconFilename.Text = a.Name
        End If
        openFileDialog1 = Nothing
    End Sub
    Private Sub pctIcon_Click(sender As Object, e As EventArgs) Handles pctIcon.Click
        SelectIconFile()
    End Sub
    Private Sub lblIconFilename_Click(sender As Object, e As EventArgs) Handles lblIconFilename.Click

        SelectIconFile()

    End Sub
    ''' <summary>
    ''' Runs for both pickers, so in simple mode changing the start time moves the end time with it.
    ''' </summary>
    Private Sub dtpStart_ValueChanged(sender As Object, e As EventArgs) Handles dtpEnd.ValueChanged, dtpStart.ValueChanged
        SubEvents_DurationChange()
    End Sub

    Private Sub btnSelectIcon_Click(sender As Object, e As EventArgs) Handles btnSelectIcon.Click
        SelectIconFile()
    End Sub

    ''' <summary>
    ''' Advanced mode unlocks the background and end sound panels and the end time; turning it off
    ''' locks them again, and from then on the end time follows the start duration.
    ''' </summary>
    Private Sub chkAdvance_CheckedChanged(sender As Object, e As EventArgs) Handles chkAdvance.CheckedChanged
        Select Case chkAdvance.Checked
            Case True
                pnlIntermediate.Enabled = True
                pnlEnd.Enabled = True
                dtpEnd.Enabled = True
            Case False
                pnlIntermediate.Enabled = False
                pnlEnd.Enabled = False
                dtpEnd.Enabled = False

        End Select
    End Sub
End Class
