''' <summary>
''' A user control that edits one sound entry, which is either a single media file or a folder under
''' MainPath &amp; "Media/", and can preview it through the shared bsp player. PropertiesStr turns
''' the control's state into a "|"-separated string and restores it from one. SetFileList, playback,
''' import and duration handling all branch on myIsFolder, so prIsFolder should be set before
''' SetFileList fills the list. PlayPause tracks whether the next click on btnPlay starts or stops
''' playback. The host learns of changes through the DurationChange and EnableChange events.
''' </summary>
Public Class ucSubEvent
    Private myPropertiesStr As String

    Public Const sepStr = "|"
    Private myIsFolder As Boolean = False
    ''' <summary>
    ''' True means the next btnPlay click starts playback and False means it stops it. StopPlay sets
    ''' it back to True.
    ''' </summary>
    Dim PlayPause As Boolean = True
    Friend InterfaceLanguage As Byte
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public WriteOnly Property prInterfaceLanguage() As Byte
        Set(ByVal value As Byte)
            Dim items As ComboBox.ObjectCollection
            InterfaceLanguage = value

            items = cmbOrder.Items
            ' Cleared first so repeated language changes do not duplicate the items; the selected
            ' index is kept.
            Dim selOrder As Integer = cmbOrder.SelectedIndex
            items.Clear()
            items.Add(Trans.gTrans(Trans.סדר_אקראי, InterfaceLanguage))
            items.Add(Trans.gTrans(Trans.סדר_לפי_א_ב, InterfaceLanguage))
            items.Add(Trans.gTrans(Trans.סדר_לפי_תאריך, InterfaceLanguage))
            cmbOrder.SelectedIndex = selOrder

            lblDuration.Text = Trans.gTrans(Trans.משך_בשניות, InterfaceLanguage)
            lblOrder.Text = Trans.gTrans(Trans.סדר_המנגינות, InterfaceLanguage)
            chkAutoDuration.Text = Trans.gTrans(Trans.משך_אוטומטי, InterfaceLanguage)
        End Set
    End Property

    Friend Sub SetFileList()
        Dim filterStrings() As String
        Dim info As IO.FileInfo


        cmbFileName.Items.Clear()

        Select Case myIsFolder
            Case False
                filterStrings = {"*.MP3", "*.SND", "*.WAV", "*.WMA", "*.WMV", "*.mp3", "*.snd", "*.wav", "*.wma", "*.wmv"}
                ' Only names are listed. Every other method rebuilds the path as MainPath &
                ' "Media/" & name.
                For Each f In My.Computer.FileSystem.GetFiles(MainPath & "Media/", FileIO.SearchOption.SearchTopLevelOnly, filterStrings)
                    info = New IO.FileInfo(f)
                    cmbFileName.Items.Add(info.Name)
                Next
            Case True
                For Each d In My.Computer.FileSystem.GetDirectories(MainPath & "Media/")
                    Dim direc As New IO.DirectoryInfo(d)
                    cmbFileName.Items.Add(direc.Name)
                Next
            Case Else
                Exit Sub
        End Select

    End Sub

    Public Property prIsFolder As Boolean
        Get
            Return myIsFolder
        End Get
        Set(ByVal value As Boolean)
            myIsFolder = value

            ' In folder mode the bell panel and the fixed duration are hidden, and only the folder
            ' name and volume stay editable.
            pnlBell.Visible = Not myIsFolder
            nudDuration.Visible = Not myIsFolder
        End Set
    End Property

    Public Property PropertiesStr() As String
        Get
            Dim str As String = ""

            ' The fields are a leading "n", auto duration, duration, volume, enabled and file
            ' name, so a typical value looks like "n|True|30|50|True|song.mp3". The setter reads
            ' the fields back by these same positions.
            str &= "n"
            str &= sepStr
            str &= chkAutoDuration.Checked.ToString
            str &= sepStr
            str &= nudDuration.Value.ToString
            str &= sepStr

            str &= tbVolume.Value.ToString
            str &= sepStr
            str &= chkEnable.Checked.ToString

            str &= sepStr
            str &= cmbFileName.Text


            Return str
        End Get
        Set(ByVal strIn As String)
            Dim strs() As String
            Dim str As String

            strs = Split(strIn, sepStr)
            ' A short string throws at its first missing index, so the fields before it are
            ' applied and the rest keep their current values. Boolean fields need text such as
            ' "True" or "False". Val turns non-numeric text into 0, and a number outside
            ' nudDuration's Minimum and Maximum throws and ends the load there.
            Try
                str = strs(0)
                chkAutoDuration.Checked = strs(1)
                nudDuration.Value = Val(strs(2))
                ' Clears the measured length, which described the previously loaded file.
                lblSngDuration.Text = ""
                tbVolume.Value = Val(strs(3))
                ' Set directly because tbVolume_ValueChanged does not fire when the loaded volume
                ' equals the current one.
                lblVolume.Text = tbVolume.Value.ToString
                chkEnable.Checked = strs(4)

                cmbFileName.Text = strs(5)
            Catch ex As Exception

            End Try
        End Set
    End Property

    Private Sub btnPlay_Click(sender As Object, e As EventArgs) Handles btnPlay.Click
        Dim str As String
        Dim data(0) As String
        Dim vol As Short
        Dim i As Integer
        Dim StartTime As Long
        Dim FileInfo As IO.FileInfo

        Select Case myIsFolder
            Case False
                If Selected_Device_Is_Enable = False Then Exit Sub

                If PlayPause Then
                    Try
                        data(0) = MainPath & "Media/" & cmbFileName.Text
                        vol = tbVolume.Value
                        ' With auto duration off the clip loops, and with it on the clip plays
                        ' through once.
                        bsp.prIsLoop = Not chkAutoDuration.Checked
                        bsp.Play_Playlist(data, vol, bsp.prIsLoop)
                        btnPlay.BackgroundImage = My.Resources.Pause
                        PlayPause = False
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                Else
                    StopPlay()
                End If

            Case True
                If Selected_Device_Is_Enable = False Then Exit Sub
                If PlayPause Then
                    Try
                        Dim str2 As String = ""
                        str2 = MainPath & "Media/" & cmbFileName.Text
                        ' If the folder is missing nothing plays and PlayPause stays True, so the
                        ' next click tries again.
                        If My.Computer.FileSystem.DirectoryExists(str2) Then
                            bsp.prAudioFilesIndex = -1
                            bsp.prMusicDir = str2
                            bsp.prIsLoop = False
                            bsp.prVolume = tbVolume.Value
                            bsp.Play()
                            btnPlay.BackgroundImage = My.Resources.Pause
                            PlayPause = False
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                Else
                    StopPlay()
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Friend so the host can stop a preview. It also restores the play icon and state so the
    ''' control's next click starts playback again.
    ''' </summary>
    Friend Sub StopPlay()
        bsp.CloseClip()

        btnPlay.BackgroundImage = My.Resources.נגן
        PlayPause = True
    End Sub

    Private Sub chkName_CheckedChanged(sender As Object, e As EventArgs) Handles chkEnable.CheckedChanged

        pnlProperties.Visible = chkEnable.Checked
        RaiseEvent EnableChange()
    End Sub

    Private Sub btnImports_Click(sender As Object, e As EventArgs) Handles btnImports.Click
        Dim fd As IO.FileInfo
        Dim fDlg As FolderBrowserDialog
        Dim str As String
        Dim success As Boolean

        Select Case myIsFolder
            Case False
                ' ImportFile reports through success. The list is rebuilt before the name is
                ' assigned so the new entry appears among the items.
                str = ImportFile(success)
                If success Then
                    SetFileList()
                    cmbFileName.Text = str
                End If

            Case True
                fDlg = New FolderBrowserDialog

                str = ImportFolder(success)
                If success Then
                    SetFileList()
                    cmbFileName.Text = str
                End If
        End Select
    End Sub

    Private Sub chkAutoDuration_CheckedChanged(sender As Object, e As EventArgs) Handles chkAutoDuration.CheckedChanged
        nudDuration.Enabled = Not chkAutoDuration.Checked
        ' The Focused check limits re-measuring to a user toggle. When PropertiesStr's setter
        ' changes Checked, the stored duration is not overwritten.
        If chkAutoDuration.Focused Then setDuration()
    End Sub

    Private Sub tbVolume_Scroll(sender As Object, e As EventArgs) Handles tbVolume.Scroll

    End Sub

    Private Sub tbVolume_ValueChanged(sender As Object, e As EventArgs) Handles tbVolume.ValueChanged
        ' Only a user drag changes the playing volume, while a programmatic load just updates the
        ' label.
        If tbVolume.Focused Then bsp.prVolume = tbVolume.Value
        lblVolume.Text = tbVolume.Value.ToString
    End Sub

    Private Sub cmbFileName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFileName.SelectedIndexChanged
        ' Same focus guard as the auto-duration box: only a user's choice of a file triggers
        ' measuring, and folders have no single length.
        If cmbFileName.Focused AndAlso cmbFileName.SelectedIndex >= 0 Then
            If Not myIsFolder Then
                setDuration()
            End If
        End If
    End Sub

    Private Sub setDuration()
        Dim info As IO.FileInfo
        Dim duration As Single
        Dim d As Integer
        Try
            info = New IO.FileInfo(MainPath & "Media/" & cmbFileName.Text)
            With info
                If .Exists Then
                    If chkAutoDuration.Checked Then
                        ' GetAudioDuration returns the whole-number duration for nudDuration and
                        ' fills duration by reference for the label. Setting nudDuration raises
                        ' DurationChange.
                        d = bsp.GetAudioDuration(info.FullName, duration)
                        lblSngDuration.Text = duration
                        nudDuration.Value = d
                    End If
                Else
                    showMsg("File not exist. " & info.Name, 0, "cmbFileName_SelectedIndexChanged")
                    d = 0
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub nudDuration_ValueChanged(sender As Object, e As EventArgs) Handles nudDuration.ValueChanged
        ' Fires for every change, including those made by PropertiesStr's setter and setDuration,
        ' not just user edits.
        RaiseEvent DurationChange()
    End Sub

    ''' <summary>
    ''' Raised with no arguments, so handlers read the new values back from the control.
    ''' </summary>
    Friend Event DurationChange()
    Friend Event EnableChange()
End Class
