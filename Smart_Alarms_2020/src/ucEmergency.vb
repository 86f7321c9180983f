' A user control that lists emergency sounds in a grid bound to dvEmergencySounds, a sorted view
' over dtEmergencySounds, and lets the user add, edit, delete, save and play them. Edits go
' through the modal frmEditEmergencySoundEvent, and each confirmed change is written back to
' EmergencySounds.txt under MainPath. Playback starts in PlayAlarm or Emergency_Sound_Sub, which
' reset the loop state, play the clip through bsp and arm tmrEmergency. Each timer tick then
' replays the clip until LoopCounter passes the row's Loop_Count. prState and prEditMode decide
' which toolbar buttons, and whether the whole control, accept input.
Imports System.Data.OleDb

Public Class ucEmergency
    ''' <summary>
    ''' Row position in the sorted view, not in dtEmergencySounds. Grid events copy e.RowIndex into
    ''' it, which is -1 for header clicks, so callers check for a negative value first.
    ''' </summary>
    Friend SelRowIndex As Short
    ''' <summary>
    ''' Holds a States value. It changes only through prState, and DG1_CellClick_Sub and
    ''' DG1_CellDoubleClick start playback only while it equals StartEmergencyCycle.
    ''' </summary>
    Private myState As Byte = States.ActiveSpeaker

    Public Property prState() As Byte
        Get
            Return myState
        End Get
        Set(ByVal value As Byte)
            myState = value
            ' StartEmergencyCycle enables the control but keeps Play off, since clicking a row
            ' plays it. The speaker states disable the whole control. Any other value is only
            ' stored before the colours are reapplied.
            Select Case myState
                Case States.StartEmergencyCycle
                    tsbPlay.Enabled = False
                    Me.Enabled = True

                Case States.StartSpeakerCycle, States.ActiveSpeaker
                    Me.Enabled = False

                Case States.StopSpeakerCycle
                    Me.Enabled = True
                    tsbPlay.Enabled = False
            End Select
            Set_Colors(tsEmergency)
        End Set
    End Property
    Private InterfaceLanguage As Byte = cLanguage.Hebrew
    ''' <summary>
    ''' Reapplies the grid captions, right-to-left layout, font and every toolbar text in the chosen
    ''' language. It is write-only, so the value is read back only through the private field.
    ''' </summary>
    Public WriteOnly Property prInterfaceLanguage() As Byte
        Set(ByVal value As Byte)
            InterfaceLanguage = value
            setColumnsCaptions()
            Select Case InterfaceLanguage
                Case _
                    cLanguage.Hebrew
                    Me.RightToLeft = Windows.Forms.RightToLeft.Yes
                    changeFontName("Arial", 1.0, Me)
                Case cLanguage.Arabic
                    Me.RightToLeft = Windows.Forms.RightToLeft.Yes
                    changeFontName("Sakkal majalla", 1.0, Me)

                Case cLanguage.English
                    Me.RightToLeft = Windows.Forms.RightToLeft.No
                    changeFontName("Arial", 1.0, Me)

            End Select
            ' The tool strip does not follow the control's RightToLeft by itself, so it is copied
            ' here after the Select Case has set it.
            Me.tsEmergency.RightToLeft = Me.RightToLeft

            tsbAddEvent.Text = gTrans(Trans.הוסף, InterfaceLanguage)
            tsbDeleteEvent.Text = gTrans(Trans.מחק, InterfaceLanguage)
            tsbEditEvent.Text = gTrans(Trans.ערוך, InterfaceLanguage)

            tsbAddEvent.ToolTipText = gTrans(Trans.הוסף_אירוע_חדש, InterfaceLanguage)
            tsbDeleteEvent.ToolTipText = gTrans(Trans.מחק_את_האירוע_הנבחר, InterfaceLanguage)
            tsbEditEvent.ToolTipText = gTrans(Trans.ערוך_אירוע, InterfaceLanguage)
            tsbPlay.Text = gTrans(Trans.נגן, InterfaceLanguage)
            tsbSave.Text = gTrans(Trans.שמור, InterfaceLanguage)
            tsbStop.Text = gTrans(Trans.עצור, InterfaceLanguage)

        End Set
    End Property

    ''' <summary>
    ''' True means the next Play_Emergency_Sound call starts the clip. False makes that call stop
    ''' playback instead. Each play sets it to False, and the callers and StopPlay set it back to
    ''' True.
    ''' </summary>
    Private PlayPause As Boolean = True
    Private myEditMode As Boolean = False
    ''' <summary>
    ''' Number of extra replays after the first play. Play_Emergency_Sound reloads it from the
    ''' selected row's Loop_Count column.
    ''' </summary>
    Private myLoopCount As Short = 5
    ''' <summary>
    ''' Counts timer ticks since playback started. The start routines and the final tick reset it to
    ''' 0.
    ''' </summary>
    Private LoopCounter As Short = 0
    Public Property prLoopCount() As Short
        Get
            Return myLoopCount
        End Get
        Set(ByVal value As Short)
            myLoopCount = value
        End Set
    End Property
    Private Sub ucEmergency_BackColorChanged(sender As Object, e As EventArgs) Handles Me.BackColorChanged
        tsEmergency.BackColor = Me.BackColor
    End Sub

    Private Sub ucEmergency_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub tsbAddEvent_Click(sender As Object, e As EventArgs) Handles tsbAddEvent.Click
        Dim Rnew As DataRow
        Dim NewIndex As Short
        ' The new row's name uses the row count before the add, so with 3 rows it becomes "New_3".
        NewIndex = dtEmergencySounds.Rows.Count

        Rnew = modEmergencySounds.NewDataRowEvent(dtEmergencySounds, NewIndex)
        Rnew("AlarmName") = "New_" & NewIndex.ToString
        dtEmergencySounds.Rows.Add(Rnew)
        ' Accepting at once leaves the row Unchanged, so a later cancel in the dialog keeps the
        ' row in the table rather than rolling it back.
        dtEmergencySounds.AcceptChanges()

        RefreshBinding()

        ' The view is sorted by AlarmName, so the new row's position is found by name, and SignRow
        ' sets SelRowIndex to it before the dialog opens.
        SignRow(Rnew("AlarmName"))
        EditEvent_Sub(dvEmergencySounds.Item(SelRowIndex))

    End Sub
    ''' <summary>
    ''' Copies the row into the dialog, shows it modally and, only on OK, writes the fields back,
    ''' accepts them and saves the whole table to the text file.
    ''' </summary>
    Private Sub EditEvent_Sub(ByRef Dv As DataRowView)
        BindDataRowToForm(Dv)

        With frmEditEmergencySoundEvent


            ' Cleared before every ShowDialog so an earlier OK on the same form instance is not
            ' taken for this one.
            .IsOkExit = False

            .conInterfaceLanguage = pSettings.InterfaceLanguage

            .ShowDialog()

            If .IsOkExit Then
                BindDataRow_From_Form(Dv)
                dtEmergencySounds.AcceptChanges()
                SaveSimpleDataTable(MainPath & "Emergency Sounds\EmergencySounds.txt", dtEmergencySounds)
            End If
        End With
    End Sub
    Public Sub RefreshBinding()
        ' Find in SignRow searches on the view's sort key, so this sort must be in place before
        ' any lookup by name.
        dvEmergencySounds.Sort = "AlarmName"

        ' Mono rebinds a grid when its handle is made, dropping the column setup below, so it is made first.
        Dim h As IntPtr = dgEmergency.Handle
        dgEmergency.DataSource = dvEmergencySounds

        ' ID stays in the bound table but is hidden from the user.
        dgEmergency.Columns("ID").Visible = False

        setColumnsCaptions()
        dgEmergency.Font = New System.Drawing.Font("arial", 11.0!)


    End Sub

    ''' <summary>
    ''' Selects the grid row whose AlarmName matches. If no row matches, Find returns -1, and both
    ''' the current cell and SelRowIndex keep their old values.
    ''' </summary>
    Private Sub SignRow(ByVal AlarmName As String)
        Dim rowIndex As Short = -1

        rowIndex = dvEmergencySounds.Find(AlarmName)
        If rowIndex <> -1 Then
            dgEmergency.CurrentCell = dgEmergency("AlarmName", rowIndex)
            SelRowIndex = rowIndex
        End If
    End Sub
    Private Sub BindDataRowToForm(ByVal Dv As DataRowView)

        With frmEditEmergencySoundEvent
            .txtEventText.Text = Dv("AlarmName").ToString()
            .txtFileName.Text = Dv("FileName").ToString()
            ' The stored value is assigned to the NumericUpDown as it is, so it must lie within
            ' nudLoop's Minimum and Maximum.
            .nudLoop.Value = Dv("Loop_Count")
        End With

    End Sub
    Private Sub BindDataRow_From_Form(ByRef Dv As DataRowView)
        With frmEditEmergencySoundEvent
            Dv("AlarmName") = .txtEventText.Text
            Dv("FileName") = .txtFileName.Text
            Dv("Loop_Count") = .nudLoop.Value
        End With
    End Sub
    Private Sub tsbEditEvent_Click(sender As Object, e As EventArgs) Handles tsbEditEvent.Click
        ' Guards against header clicks (-1), an empty table and a stale index past the end of the
        ' view, for example after a delete.
        If SelRowIndex >= 0 And dtEmergencySounds.Rows.Count > 0 And SelRowIndex < dvEmergencySounds.Count Then

            EditEvent_Sub(dvEmergencySounds.Item(SelRowIndex))
        End If

    End Sub

    Private Sub DG1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgEmergency.CellClick
        SelRowIndex = e.RowIndex
        DG1_CellClick_Sub(SelRowIndex)

    End Sub
    Friend Sub DG1_CellClick_Sub(ByVal selIndex As Short)
        ' In edit mode a click only selects a row. Playback happens only when the control is in
        ' the emergency cycle state.
        If prEditMode Then
            Exit Sub
        End If
        If myState = States.StartEmergencyCycle Then
            PlayAlarm(selIndex)
        End If


    End Sub
    Friend Sub PlayAlarm(ByVal selIndex As Short)
        ' Saves frmMain's current state so the last timer tick can restore it when the loop
        ' finishes.
        frmMain.LastFrmMainState = frmMain.conState
        frmMain.conState = States.StartEmergencyCycle

        PlayPause = True
        LoopCounter = 0
        Play_Emergency_Sound(selIndex)
        tmrEmergency.Enabled = True

    End Sub
    Private Sub DG1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgEmergency.CellDoubleClick
        Dim b As Boolean = True
        SelRowIndex = e.RowIndex

        ' A double-click opens the editor in edit mode. Otherwise it behaves like a single click
        ' and plays the row during the emergency cycle.
        Select Case prEditMode
            Case True
                If SelRowIndex >= 0 And dtEmergencySounds.Rows.Count > 0 Then

                    EditEvent_Sub(dvEmergencySounds.Item(SelRowIndex))
                End If
            Case Else
                If myState = States.StartEmergencyCycle Then
                    PlayAlarm(SelRowIndex)
                End If


        End Select


    End Sub
    Private Sub DG1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgEmergency.CellContentClick
        SelRowIndex = e.RowIndex

    End Sub

    Private Sub tsbSave_Click(sender As Object, e As EventArgs) Handles tsbSave.Click

        SaveSimpleDataTable(MainPath & "Emergency Sounds\EmergencySounds.txt", dtEmergencySounds)

    End Sub
    Friend Sub setColumnsCaptions()

        ' Column lookups by name fail before the grid is bound, for example when the language is
        ' set first, and the empty Catch lets that case pass silently.
        Try
            With Me.dgEmergency

                .Columns("AlarmName").HeaderText = gTrans(Trans.סוג, InterfaceLanguage) & vbCrLf & gTrans(Trans.האירוע, InterfaceLanguage)
                .Columns("FileName").HeaderText = gTrans(Trans.שם, InterfaceLanguage) & vbCrLf & gTrans(Trans.הקובץ, InterfaceLanguage)
                .Columns("Loop_Count").HeaderText = gTrans(Trans.מספר, InterfaceLanguage) & vbCrLf & gTrans(Trans.החזרות, InterfaceLanguage)

            End With

        Catch ex As Exception

        End Try

    End Sub

    Private Sub tsbPlay_Click(sender As Object, e As EventArgs) Handles tsbPlay.Click
        Emergency_Sound_Sub(SelRowIndex)


    End Sub

    ''' <summary>
    ''' Resets the loop state and plays the selected row, as PlayAlarm does, but leaves
    ''' frmMain.conState untouched.
    ''' </summary>
    Friend Sub Emergency_Sound_Sub(ByVal Index As Short)

        PlayPause = True
        LoopCounter = 0
        Play_Emergency_Sound(SelRowIndex)
        tmrEmergency.Enabled = True

    End Sub
    Friend Sub Play_Emergency_Sound(ByVal SelIndex As Short)
        Dim FileName As String
        ' With no enabled output device, nothing is played and no button state changes.
        If Selected_Device_Is_Enable = False Then
            Exit Sub
        End If

        If SelIndex >= 0 And dtEmergencySounds.Rows.Count > 0 And SelIndex <= (dtEmergencySounds.Rows.Count - 1) Then
            dgEmergency.CurrentCell = dgEmergency("AlarmName", SelRowIndex)


            ' The file name is taken from grid column index 1 by position, while the loop count
            ' below is read by column name.
            FileName = MainPath + "Emergency Sounds/" + dgEmergency.Item(1, SelIndex).Value

            prLoopCount = dgEmergency.Item("Loop_Count", SelRowIndex).Value
            ' This flag is what lets the same routine both start a clip and, when called with
            ' PlayPause False, stop it.
            If PlayPause Then
                Try
                    If FileExist(FileName) Then

                        With bsp
                            .Play_Playlist(New String() {FileName}, dvAudioSourcesEnable(2).Item("Volume"), False)
                            Dim Dura As Double
                            Dura = .getDuration()
                            ' The timer fires about 100 ms after the clip ends. A clip of 3.2
                            ' seconds gives an interval of 3200 + 100 = 3300 ms.
                            tmrEmergency.Interval = (Dura * 1000) + 100
                        End With

                        tsbPlay.Enabled = False
                        tsbStop.Enabled = True
                        PlayPause = False
                    Else
                        MsgBox(gTrans(Trans.הקובץ_לא_קיים, InterfaceLanguage), MsgBoxStyle.OkOnly, FileName)
                    End If

                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try

            Else
                ' Reached only when a clip is already playing. It marks the audio state as Bell
                ' and stops playback.
                frmMain.conAudioState = AudioState_Bell
                StopPlay()

            End If
        End If

    End Sub
    ''' <summary>
    ''' Closes the clip, shows the play image again and disarms the timer. It sets PlayPause back to
    ''' True so the next play call starts a clip.
    ''' </summary>
    Private Sub StopPlay()
        bsp.CloseClip()
        tsbPlay.Image = My.Resources.g_play_active_s
        PlayPause = True
        tmrEmergency.Enabled = False
    End Sub
    Public WriteOnly Property conAllBackColor() As Color
        Set(ByVal value As Color)
            Me.BackColor = value
            dgEmergency.BackgroundColor = value
        End Set
    End Property
    ''' <summary>
    ''' Enables or disables only the add, delete, save and edit buttons. Play and Stop are left as
    ''' they are.
    ''' </summary>
    Public Property prEditMode() As Boolean
        Get
            Return myEditMode
        End Get
        Set(ByVal value As Boolean)
            Dim b As Boolean = True

            myEditMode = value
            Select Case myEditMode
                Case True
                    tsbAddEvent.Enabled = True
                    tsbDeleteEvent.Enabled = True
                    tsbSave.Enabled = True
                    tsbEditEvent.Enabled = True

                Case False
                    tsbAddEvent.Enabled = False
                    tsbDeleteEvent.Enabled = False
                    tsbSave.Enabled = False
                    tsbEditEvent.Enabled = False
            End Select

        End Set
    End Property
    Private Sub tsbDeleteEvent_Click(sender As Object, e As EventArgs) Handles tsbDeleteEvent.Click
        Dim b As Boolean

        ' The selection is checked before the prompt, but the prompt always appears. The row is
        ' deleted only if this check passed and the user answers Yes.
        b = SelRowIndex >= 0 And dvEmergencySounds.Count > 0 And SelRowIndex < dvEmergencySounds.Count
        Dim result As Integer, EventName As String

        Try
            ' A header click or an empty view makes the lookup throw, and the dialog title then
            ' falls back to the literal "Nothing".
            EventName = dvEmergencySounds.Item(SelRowIndex).Item("AlarmName")
        Catch ex As Exception
            EventName = "Nothing"
        End Try

        If InterfaceLanguage = cLanguage.Hebrew Then
            result = MsgBox("האירוע הנבחר ימחק!", MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, EventName)

        Else
            result = MsgBox("The select Event will delete!", MsgBoxStyle.YesNo, EventName)

        End If

        If b AndAlso result = vbYes Then

            dvEmergencySounds.Item(SelRowIndex).Delete()

            dtEmergencySounds.AcceptChanges()
            SaveSimpleDataTable(MainPath & "Emergency Sounds\EmergencySounds.txt", dtEmergencySounds)
            RefreshBinding()

        End If
    End Sub

    Private Sub tmrEmergency_Tick(sender As Object, e As EventArgs) Handles tmrEmergency.Tick
        LoopCounter += 1
        ' Each tick counts one replay. With Loop_Count 5 the clip plays once at start and again on
        ' ticks 1 to 5, and the sixth tick stops it and restores frmMain's saved state.
        If LoopCounter > prLoopCount Then
            tmrEmergency.Enabled = False
            StopPlay()
            LoopCounter = 0

            frmMain.conState = frmMain.LastFrmMainState
            Exit Sub
        End If
        PlayPause = True
        Play_Emergency_Sound(SelRowIndex)

    End Sub

    Private Sub tsbStop_Click(sender As Object, e As EventArgs) Handles tsbStop.Click
        tsbStop_Click_Sub()
    End Sub
    ''' <summary>
    ''' Stops the clip and the timer and re-enables Play. It does not reset LoopCounter, PlayPause
    ''' or frmMain.conState.
    ''' </summary>
    Friend Sub tsbStop_Click_Sub()
        bsp.CloseClip()
        tmrEmergency.Enabled = False
        tsbPlay.Enabled = True
        tsbStop.Enabled = False

    End Sub
    Private Sub dgEmergency_SelectionChanged(sender As Object, e As EventArgs) Handles dgEmergency.SelectionChanged

    End Sub

    Private Sub ucEmergency_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged

    End Sub
    ''' <summary>
    ''' Rebinding leaves no highlighted row. SelRowIndex is not changed here, so it still holds the
    ''' last clicked index.
    ''' </summary>
    Private Sub dgEmergency_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgEmergency.DataBindingComplete

        dgEmergency.ClearSelection()
    End Sub
End Class
