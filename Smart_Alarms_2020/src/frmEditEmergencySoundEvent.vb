''' <summary>
''' Dialog for editing an emergency sound event: the user picks an audio file, may copy it into the
''' "Emergency Sounds" folder under MainPath, and can preview it. The text box keeps only the file
''' name, and playback joins that name to the folder path. One button toggles between starting bsp
''' playback and StopPlay, with PlayPause tracking which one comes next; closing the form also calls
''' StopPlay. The caller sets conInterfaceLanguage to translate the captions and reads IsOkExit
''' after closing to tell OK apart from other ways of leaving.
''' </summary>
Public Class frmEditEmergencySoundEvent
    ''' <summary>
    ''' True while nothing is playing, so the next click on btnPlay starts playback rather than
    ''' stopping it.
    ''' </summary>
    Dim PlayPause As Boolean = True
    ''' <summary>
    ''' Set only by btnOK, so it stays False when the dialog is closed any other way.
    ''' </summary>
    Public IsOkExit As Boolean
    Dim InterfaceLanguage As Byte
    Private Sub btnPlay_Click(sender As Object, e As EventArgs) Handles btnPlay.Click
        If PlayPause Then
            Try
                Dim PlayFileName As String = MainPath & "Emergency Sounds/" & txtFileName.Text
                If FileExist(PlayFileName) Then
                    ' The volume is read from row 2 of dvAudioSourcesEnable. Val turns text that
                    ' isn't a number into 0, and a value outside 0–255 makes CByte throw, which
                    ' the Catch below reports.
                    bsp.Play_Playlist({PlayFileName}, CByte(Val(dvAudioSourcesEnable(2).Item("Volume"))), True)
                    btnPlay.BackgroundImage = My.Resources.Pause
                    PlayPause = False
                Else
                    MsgBox(cDictionary.SelectValue("הקובץ לא קיים", InterfaceLanguage), , txtFileName.Text)
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Else
            ' A second click while a preview is playing stops it.
            StopPlay()
        End If
    End Sub
    Private Sub StopPlay()
        bsp.CloseClip()
        btnPlay.BackgroundImage = My.Resources.נגן
        PlayPause = True
    End Sub
    Private Sub btnSetAudio_Click(sender As Object, e As EventArgs) Handles btnSetAudio.Click
        Dim FileDiaolg As OpenFileDialog
        FileDiaolg = New OpenFileDialog
        FileDiaolg.InitialDirectory = MainPath & "Emergency Sounds"
        FileDiaolg.Multiselect = False
        FileDiaolg.Filter = "Audio Files(*.MP3;*.SND;*.WAV;*.WMA;*.WMV)|*.MP3;*.SND;*.WAV;*.WMA;*.WMV"
        If (FileDiaolg.ShowDialog() = DialogResult.OK) Then
            Dim StrTemp As String = FileDiaolg.FileName
            Dim CopyFile As Boolean = False
            ' A file whose own folder is the sounds folder counts as already inside it, and
            ' no copy is offered.
            If Not String.Equals(IO.Path.GetFullPath(IO.Path.GetDirectoryName(StrTemp)).TrimEnd("\"c), IO.Path.GetFullPath(FileDiaolg.InitialDirectory).TrimEnd("\"c), StringComparison.OrdinalIgnoreCase) Then 'פילו מספריה אחרת
                ' vbOKCancel (1) plus vbAbortRetryIgnore (2) adds up to 3, which shows
                ' Yes/No/Cancel buttons. Any answer except Yes leaves without changing the file
                ' name.
                If MsgBox(cDictionary.SelectValue("הקובץ הנבחר הוא מספריה אחרת. העתק לספריית המדיה?", InterfaceLanguage), vbOKCancel + vbAbortRetryIgnore + vbMsgBoxRtlReading) <> vbYes Then
                    Exit Sub
                Else
                    CopyFile = True
                End If
            End If


            If CopyFile Then
                CopyFileToSelectDir(FileDiaolg.FileName, FileDiaolg.InitialDirectory)
            End If
            ' Only the name is kept, so the text box holds a name inside the sounds folder, which
            ' btnPlay joins back onto MainPath.
            Dim NewFile As System.IO.FileInfo = New System.IO.FileInfo(FileDiaolg.FileName) ' otherways too long if change the dir
            txtFileName.Text = NewFile.Name
        End If
        FileDiaolg = Nothing
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Set before Close, because Close raises FormClosing and the caller may read this flag
        ' once the form has closed.
        IsOkExit = True
        Me.Close()
    End Sub

    Public WriteOnly Property conInterfaceLanguage() As Byte
        Set(value As Byte)
            InterfaceLanguage = value
            lblEventName.Text = cDictionary.SelectValue("שם האירוע", InterfaceLanguage)
            btnOK.Text = cDictionary.SelectValue("אשר", InterfaceLanguage)
            Me.Text = cDictionary.SelectValue("ערוך אירוע", InterfaceLanguage)
            btnSetAudio.Text = cDictionary.SelectValue("בחר", InterfaceLanguage)
            lblRepeat.Text = cDictionary.SelectValue("חזרות", InterfaceLanguage)
            lblMusic.Text = cDictionary.SelectValue("קובץ האודיו", InterfaceLanguage)

            ' Languages 0, 1 and 2 all set right-to-left layout and differ only in font. Any other
            ' value keeps the translated captions but leaves the layout and font as they were.
            Select Case InterfaceLanguage
                Case 1
                    Me.RightToLeft = RightToLeft.Yes
                    changeFontName("Arial", 1, Me)
                Case 2
                    Me.RightToLeft = RightToLeft.Yes
                    changeFontName("Sakkal majalla", 1, Me)
                Case 0
                    Me.RightToLeft = RightToLeft.Yes
                    changeFontName("Arial", 1, Me)
            End Select

        End Set
    End Property

    Private Sub frmEditEmergencySoundEvent_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Stops any preview, on OK or the close box, so it does not keep playing after the dialog
        ' closes.
        StopPlay()
    End Sub

    Private Sub frmEditEmergencySoundEvent_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
