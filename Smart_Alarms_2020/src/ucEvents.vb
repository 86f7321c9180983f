' Shows a table of timed events in a grid and lets the user add, edit, copy, paste, delete and
' save rows while mode 0 is set. The table is loaded through prFileName and saved through
' Save_Events_Table. RefreshBinding wraps the table in DvEvents, which is sorted by Start then ID,
' and binds the grid to it. Grid events keep SelRowIndex in step with the user's choice, and
' SelRowIndex is the row that the edit, copy and equaliser actions work on. The "ToDuplicate"
' column holds the tick marks that choose the rows for delete and for the equaliser. Each change
' sets prFileChanged, and UpdateTitle uses the current state to turn the toolbar buttons on or
' off.
Imports Newtonsoft.Json
Partial Public Class ucEvents
    ''' <summary>
    ''' Ticks or clears "ToDuplicate" on every row of DvEvents by writing the text "True" or
    ''' "False". EndEdit commits each row at once, so the delete and equaliser actions see the new
    ''' marks.
    ''' </summary>
    Public Property prSelectState() As Boolean
        Get
            Return mySelectState
        End Get
        Set(value As Boolean)
            mySelectState = value
            For i As Int16 = 0 To DvEvents.Count - 1
                DvEvents(i)("ToDuplicate") = value.ToString
                DvEvents(i).EndEdit()
            Next
        End Set
    End Property
    ''' <summary>
    ''' Any edit that the grid commits marks the file as unsaved, which lets the Save button become
    ''' enabled.
    ''' </summary>
    Private Sub dgEvents_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgEvents.CellEndEdit
        prFileChanged = True
    End Sub
    ''' <summary>
    ''' Fills a whole column with one value on a header double-click, and each double-click switches
    ''' between the two values.
    ''' </summary>
    Private Sub dgEvents_ColumnHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgEvents.ColumnHeaderMouseDoubleClick
        Dim ColName = dgEvents.Columns(e.ColumnIndex).Name
        ' Val reads only the leading digits of the name. A column named "3" gives 3 and is filled,
        ' while a name that begins with a letter gives 0 and is skipped.
        Dim ColNo As Int16 = Val(ColName)
        Static state As Boolean
        Select Case ColNo
            Case 1 To 7
                dgEvents.ClearSelection()
                For i As Int16 = 0 To dgEvents.Rows.Count - 1
                    dgEvents(ColName, i).Value = state.ToString
                Next
                dgEvents.EndEdit()
        End Select
        ' The stored value flips on every header double-click, even when the column was not
        ' filled. The first fill writes "False" because a Static Boolean starts as False.
        state = Not state
    End Sub
    Private mySelectState As Boolean
    Dim myClientStatus As String = ""
    Public Property conClientStatus() As String
        Get
            Return myClientStatus
        End Get
        Set(ByVal value As String)
            myClientStatus = value
        End Set
    End Property
    ''' <summary>
    ''' Header clicks report RowIndex -1, so they are ignored and leave the last data cell as the
    ''' selection.
    ''' </summary>
    Private Sub DG1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgEvents.CellClick
        If e.RowIndex >= 0 Then
            SelRowIndex = e.RowIndex
            SelColIndex = e.ColumnIndex
        End If
    End Sub
    ''' <summary>
    ''' The editor opens only in mode 0 and only for data rows. EditMode True means that cancelling
    ''' the dialog keeps the row.
    ''' </summary>
    Private Sub DG1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgEvents.CellDoubleClick
        Dim EditMode As Boolean = True
        If conState = 0 Then
            If e.RowIndex >= 0 Then
                Sub_EditEvent(EditMode)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Committing the edit at once makes a checkbox click reach the table before UpdateTitle counts
    ''' the ticked rows, so the Delete button follows each click.
    ''' </summary>
    Private Sub DG1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgEvents.CellContentClick
        If e.RowIndex >= 0 Then
            dgEvents.EndEdit()
            UpdateTitle()
        End If
    End Sub
    ''' <summary>
    ''' Assigning a file name saves any pending changes to the old file first, then loads the new
    ''' one.
    ''' </summary>
    Public Property prFileName() As String
        Get
            Return myFilename
        End Get
        Set(ByVal value As String)
            ' The setter runs only when the name really changes or no file is set, so assigning
            ' the same name twice does not reload the table.
            If (myFilename <> value) Or (myFilename = "") Then
                ' The old file is written only when there are unsaved changes, the old file
                ' exists, the control is in mode 0 and a table is loaded. Save_Events_Table then
                ' clears prFileChanged.
                If prFileChanged AndAlso
                FileExist(myFilename) And
                    (conState = 0) AndAlso
                    (dtEvents IsNot Nothing) Then
                    dtEvents.AcceptChanges()
                    Save_Events_Table(myFilename, dtEvents)
                End If
                myFilename = value
                ' This name hides the grid without trying to open anything.
                If myFilename = "No_File_Found.Events" Then
                    dgEvents.Visible = False
                Else
                    If FileExist(myFilename) Then
                        dtEvents = Open_Events_Table(myFilename)
                        dgEvents.Visible = True
                    ElseIf myFilename = "" Then
                        dgEvents.Visible = False
                    Else
                        ' When a non-empty name has no file, the previous table stays bound and
                        ' only the name and title change.
                        MsgBox("prFileName" & vbNewLine & "File Not Found" & vbNewLine & myFilename)
                    End If
                End If
                ' Every load goes through RefreshBinding for full column setup and ID renumbering.
                RefreshBinding()
                UpdateTitle()
                Refresh()
            End If
        End Set
    End Property
    Private AfterLoad As Boolean = False
    Private PlayPause As Boolean = True
    Private InterfaceLanguage As Byte
    Private myIsJewish As Boolean
    ''' <summary>
    ''' Header texts are rebuilt only when the language changes, but every assignment sets the
    ''' toolbar texts, layout direction and fonts again. Values 1 and 2 set right-to-left layout, 0
    ''' sets left-to-right, and any other value leaves the layout as it was.
    ''' </summary>
    Public WriteOnly Property prInterfaceLanguage() As Byte
        Set(ByVal value As Byte)
            If InterfaceLanguage <> value Then
                InterfaceLanguage = value
                RefreshBinding()
            End If
            tsbAddEvent.Text = gTrans(הוסף, InterfaceLanguage)
            tsbAddEvent.ToolTipText = gTrans(הוסף_אירוע_חדש, InterfaceLanguage)
            tsbDeleteEvent.Text = gTrans(מחק, InterfaceLanguage)
            tsbDeleteEvent.ToolTipText = gTrans(מחק_את_האירוע_הנבחר, InterfaceLanguage)
            tsbSave.Text = gTrans(שמור, InterfaceLanguage)
            tsbSave.ToolTipText = gTrans(שמור_את_קובץ_האירועים, InterfaceLanguage)
            tsbSaveAs.Text = gTrans(שמור_בשם, InterfaceLanguage)
            tsbSaveAs.ToolTipText = gTrans(שמור_את_קובץ_האירועים_במקום_אחר, InterfaceLanguage)
            tsbEditEvent.Text = gTrans(ערוך, InterfaceLanguage)
            tsbEditEvent.ToolTipText = gTrans(ערוך_מאפייני_האירוע, InterfaceLanguage)
            tsbCopy.Text = gTrans(העתק, InterfaceLanguage)
            tsbCopy.ToolTipText = gTrans(העתק_מאפייני_האירוע, InterfaceLanguage)
            tsbPaste.Text = gTrans(הדבק, InterfaceLanguage)
            tsbPaste.ToolTipText = gTrans(הדבק_מאפייני_האירוע, InterfaceLanguage)
            tsbMusicEQ.Text = gTrans(השווה, InterfaceLanguage)
            tsbMusicEQ.ToolTipText = gTrans(השווה_את_המנגינה_בכל_הצלצולים, InterfaceLanguage)
            tsbImport.Text = gTrans(ייבא, InterfaceLanguage)
            tsbImport.ToolTipText = gTrans(ייבא_מערכת_שעות_מלוח_המחשב, InterfaceLanguage)
            tsbExport.Text = gTrans(לוח_המחשב, InterfaceLanguage)
            tsbExport.ToolTipText = gTrans(העתק_מערכת_שעות_ללוח_המחשב, InterfaceLanguage)
            Select Case InterfaceLanguage
                Case 1
                    Me.RightToLeft = RightToLeft.Yes
                    changeFontName("Arial", 1, Me)
                Case 2
                    Me.RightToLeft = RightToLeft.Yes
                    changeFontName("Sakkal majalla", 1, Me)
                Case 0
                    Me.RightToLeft = RightToLeft.No
                    changeFontName("Arial", 1, Me)
            End Select
            tsEvents.RightToLeft = Me.RightToLeft
            ' The title keeps its font family but is always set to 12 point bold, which replaces
            ' the size that changeFontName gave it.
            lblTitle.Font = New Font(lblTitle.Font.Name, 12, FontStyle.Bold)
            lblTitle.RightToLeft = Me.RightToLeft
        End Set
    End Property
    ''' <summary>
    ''' SelRowIndex is the index of the selected row in DvEvents, and the grid shows the same order.
    ''' Clicks, row entry, selection changes and SignRow all set it.
    ''' </summary>
    Friend SelRowIndex As Int16
    Friend SelColIndex As Int16
    ''' <summary>
    ''' Holds every column value of a copied row as text, in table column order. It is Nothing until
    ''' the first copy, and while it is Nothing the Paste button is disabled.
    ''' </summary>
    Private CopyOfEvent() As String
    ''' <summary>
    ''' Mode 0 allows editing. Every other value, including the starting value 2, selects whole
    ''' rows, disables the toolbar and hides the tick column.
    ''' </summary>
    Private myState As Byte = 2
    Public Property conState() As Byte
        Get
            Return myState
        End Get
        Set(ByVal value As Byte)
            myState = value
            Select Case value
                Case 0
                    dgEvents.SelectionMode = DataGridViewSelectionMode.CellSelect
                Case Else
                    dgEvents.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            End Select
            UpdateTitle()
        End Set
    End Property
    ''' <summary>
    ''' UpdateTitle is skipped while the control is disabled. The new flag appears in the Save
    ''' button the next time UpdateTitle runs.
    ''' </summary>
    Public Property prFileChanged() As Boolean
        Get
            Return myFileChanged
        End Get
        Set(ByVal value As Boolean)
            myFileChanged = value
            If Me.Enabled Then
                UpdateTitle()
            End If
        End Set
    End Property
    Sub New()
        InitializeComponent()
        ' AfterLoad becomes True as soon as the designer controls exist.
        AfterLoad = True
    End Sub
    ''' <summary>
    ''' Binds the grid to the current table. Headers and visible columns must be set again after
    ''' each DataSource change, because binding makes a new set of columns.
    ''' </summary>
    Sub RefreshBinding()
        ' With no table loaded, the grid keeps its earlier binding.
        If dtEvents Is Nothing Then Exit Sub
        Dim ColumnsToView As New List(Of String) From {"EventText", "StartView", "EndView",
                "w1", "w2", "w3", "w4", "w5", "w6", "w7",
                "AudioInfo0", "AudioInfo1", "AudioInfo2"}
        Try
            ' A second view with the same sort, DvEventsDaily, is made from the same table for use
            ' elsewhere.
            DvEvents = New DataView(dtEvents)
            DvEventsDaily = New DataView(dtEvents)
            ' Start comes first in the sort key, and SignRow's Find calls depend on this: they
            ' must pass their values in the same order, Start then ID.
            DvEvents.Sort = "Start, ID ASC"
            DvEventsDaily.Sort = DvEvents.Sort

            ' IDs are rewritten to match sorted order. Rows with starts 08:00, 08:00 and 09:00 get
            ' "0000", "0001" and "0002", which gives new rows a contiguous base for MaxID.
            For ir As Int16 = 0 To DvEvents.Count - 1
                DvEvents(ir)("ID") = Format(ir, "0000")
            Next

            With dgEvents
                ' Mono rebinds a grid when its handle is made, dropping the column setup below, so it is made first.
                Dim h As IntPtr = .Handle
                .DataSource = DvEvents
                For i0 As Int16 = 0 To .Columns.Count - 1
                    ' Only the thirteen listed columns stay visible. "ToDuplicate" is left hidden
                    ' here, and SetColsOrder shows it again in mode 0.
                    .Columns(i0).Visible = ColumnsToView.Contains(.Columns(i0).Name)
                    .Columns(i0).SortMode = DataGridViewColumnSortMode.Programmatic
                    .Columns(i0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    .Columns(i0).HeaderCell.Style.Padding = New Padding(0, 2, 0, 2)
                    .Columns(i0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopCenter
                    Select Case .Columns(i0).Name
                        Case "EventText"
                            .Columns(i0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        Case "AudioInfo0", "AudioInfo1", "AudioInfo2"
                            .Columns(i0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        Case Else
                            .Columns(i0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End Select
                Next

                ' Display order is set after every column exists and has been styled, because
                ' DisplayIndex refers to the bound columns.
                SetColsOrder()

                For i As Int16 = 1 To 7
                    .Columns("w" & i.ToString).HeaderCell.Style.Padding = New Padding(0, 0, 0, 0)
                Next
                .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.EnableResizing
                .RowHeadersVisible = True
                .RowHeadersWidth = 50
            End With

            With dgEvents
                ' trans turns each space into a line break, so a header of several words is shown
                ' on several lines in its column.
                .Columns("EventText").HeaderText = trans(שם_האירוע)
                .Columns("StartView").HeaderText = trans(זמן_ההתחלה)
                .Columns("EndView").HeaderText = trans(זמן_הסיום)
                .Columns("AudioInfo0").HeaderText = trans(ניגון_פתיחה)
                .Columns("AudioInfo1").HeaderText = trans(מוסיקת_רקע)
                .Columns("AudioInfo2").HeaderText = trans(ניגון_סיום)
                .Columns("ToDuplicate").HeaderText = trans(בחר_הכל)
                ' In language 1, days 1 to 6 take their header from Gim and day 7 takes a fixed
                ' letter. Every other language shows the digits 1 to 7.
                Select Case InterfaceLanguage
                    Case 1
                        For i As Int16 = 1 To 7
                            If i <> 7 Then
                                .Columns("w" & i.ToString).HeaderText = Gim(i, False)
                            Else
                                .Columns("w" & i.ToString).HeaderText = "ש"
                            End If
                        Next
                    Case Else
                        For i As Int16 = 1 To 7
                            .Columns("w" & i.ToString).HeaderText = i.ToString
                        Next
                End Select
            End With
            dgEvents.Refresh()
            ' Deleting table rows marks the file as changed through OnRowDeleted. Any exception in
            ' the steps above ends the setup without a message.
            AddHandler dtEvents.RowChanged, AddressOf OnRowChanged
            AddHandler dtEvents.RowDeleted, AddressOf OnRowDeleted
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Fixes the on-screen order: tick, name, start, end, the seven days at positions 4 to 10, and
    ''' the three audio columns at 11 to 13.
    ''' </summary>
    Private Sub SetColsOrder()
        With dgEvents
            .Columns("ToDuplicate").DisplayIndex = 0
            .Columns("EventText").DisplayIndex = 1
            .Columns("StartView").DisplayIndex = 2
            .Columns("EndView").DisplayIndex = 3
            Dim i As Int16 = 4
            .Columns("w1").DisplayIndex = i + 0
            .Columns("w2").DisplayIndex = i + 1
            .Columns("w3").DisplayIndex = i + 2
            .Columns("w4").DisplayIndex = i + 3
            .Columns("w5").DisplayIndex = i + 4
            .Columns("w6").DisplayIndex = i + 5
            .Columns("w7").DisplayIndex = i + 6
            .Columns("AudioInfo0").DisplayIndex = i + 7
            .Columns("AudioInfo1").DisplayIndex = i + 8
            .Columns("AudioInfo2").DisplayIndex = i + 9
            .Columns("ToDuplicate").Visible = conState = 0
        End With
    End Sub
    ''' <summary>
    ''' Sizes the grid to fit every row with no scrolling. A 30-pixel header and three 22-pixel rows
    ''' give a height of 96.
    ''' </summary>
    Private Sub SetDgHeight()
        With dgEvents
            Dim H As Integer = .ColumnHeadersHeight
            For i As Int16 = 0 To .Rows.Count - 1
                H += .Rows(i).Height
            Next
            .Height = H
        End With
    End Sub
    Private Function trans(ByVal str() As String) As String
        Return gTrans(str, InterfaceLanguage).Replace(" ", vbNewLine)
    End Function
    Private Shared Sub OnRowChanged(sender As Object, args As DataRowChangeEventArgs)
    End Sub
    ''' <summary>
    ''' The handler is Shared, so it reaches the control through frmMain.ucMain1.ucEvents1, not
    ''' through the table that raised the event.
    ''' </summary>
    Private Shared Sub OnRowDeleted(sender As Object, args As DataRowChangeEventArgs)
        frmMain.ucMain1.ucEvents1.prFileChanged = True
    End Sub
    ''' <summary>
    ''' Refreshes the title, the enabled state of each toolbar button and the row colours from the
    ''' current table, selection and mode. Errors are ignored.
    ''' </summary>
    Sub UpdateTitle()
        Try
            ' For a path made of MainPath, "EventsTables/" and "Week.Events", the title shows
            ' "Week".
            Dim ShortConst As String = myFilename.Replace(MainPath & "EventsTables/", "").Replace(".Events", "")
            lblTitle.Text = gTrans(רשימת_כל_האירועים, InterfaceLanguage) & " - " & ShortConst
            tsEvents.Enabled = conState = 0
            If dtEvents IsNot Nothing Then
                ' Adding is allowed only when the table has more than one column.
                Dim HasEvents As Boolean = (dtEvents.Columns.Count > 1)
                tsbAddEvent.Enabled = HasEvents
                ' Delete depends on the tick marks, not on the highlighted cell, because
                ' tsbDeleteEvent_Click removes every ticked row.
                Dim nSelected As Int16 = 0
                For i As Int16 = 0 To DvEvents.Count - 1
                    If DvEvents(i)("ToDuplicate") = True Then
                        nSelected += 1
                    End If
                Next
                tsbDeleteEvent.Enabled = nSelected > 0
                tsbEditEvent.Enabled = dgEvents.SelectedCells.Count > 0
                tsbMusicEQ.Enabled = dgEvents.SelectedCells.Count > 0
                tsbCopy.Enabled = dgEvents.SelectedCells.Count > 0
                tsbPaste.Enabled = CopyOfEvent IsNot Nothing
                tsbSave.Enabled = prFileChanged
            End If
            Try
                If dgEvents.Columns.Count > 0 Then
                    dgEvents.Columns("ToDuplicate").Visible = conState = 0
                End If
            Catch ex As Exception

            End Try
            For i As Int16 = 0 To dgEvents.Rows.Count - 1
                ' Ticked rows are highlighted only in mode 0. In other modes every row is white,
                ' even when it is ticked.
                If dgEvents.Item("ToDuplicate", i).Value = True And conState = 0 Then
                    dgEvents.Rows(i).DefaultCellStyle.BackColor = Color.FromArgb(255, 253, 221)
                Else
                    dgEvents.Rows(i).DefaultCellStyle.BackColor = Color.White
                End If
            Next
            Set_Colors(tsEvents)
            Text = ""
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Creates an empty table under a typed name, saves it at once in the events folder and binds
    ''' it. An empty name cancels.
    ''' </summary>
    Private Sub tsbNew_Click(sender As Object, e As EventArgs)
        EventTableAlramAboutChange(prFileChanged, prFileName, dtEvents)
        Dim newTableName As String = InputBox("הקלד שם לטבלה החדשה", , "New_Table")
        If newTableName <> "" Then
            Dim newFilename As String = MainPath & "EventsTables/" & newTableName & ".Events"
            dtEvents = modEvents.CreateNewTable(newTableName)
            Save_Events_Table(newFilename, dtEvents)
            prFileChanged = False
            RefreshBinding()
            ' Setting myFilename directly skips the prFileName setter, which would otherwise save
            ' over the old file and reload the new one.
            myFilename = newFilename
            UpdateTitle()
        End If
    End Sub
    Private Sub frmPrivateEvents_FormClosed()
        EventTableAlramAboutChange(prFileChanged, prFileName, dtEvents)
    End Sub
    Private Sub frmPrivateEvents_FormClosing()
        dtEvents.AcceptChanges()
    End Sub
    ''' <summary>
    ''' Finds a row by a linear scan of the IDs. When no row matches, SelRowIndex keeps its earlier
    ''' value and the current cell moves to that row.
    ''' </summary>
    Private Sub SignRow(ByVal ID As String)
        For i As Int16 = 0 To DvEvents.Count - 1
            If ID = DvEvents(i)("ID") Then
                SelRowIndex = i
            End If
        Next
        If SelRowIndex <> -1 Then
            dgEvents.CurrentCell = dgEvents("EventText", SelRowIndex)
        End If
    End Sub
    ''' <summary>
    ''' DataView.Find takes the key values in sort order, Start then ID, and returns -1 when nothing
    ''' matches. In that case the current cell is left unchanged.
    ''' </summary>
    Private Sub SignRow(ByVal Dv As DataRowView)
        Dim keyValues(1) As Object
        keyValues(0) = Dv("Start")
        keyValues(1) = Dv("ID")
        SelRowIndex = DvEvents.Find(keyValues)
        If SelRowIndex <> -1 Then
            dgEvents.CurrentCell = dgEvents("EventText", SelRowIndex)
        End If
    End Sub
    Private Sub SignRow(ByVal DR As DataRow)
        Dim keyValues(1) As Object
        keyValues(0) = DR("Start")
        keyValues(1) = DR("ID")
        SelRowIndex = DvEvents.Find(keyValues)
        If SelRowIndex <> -1 Then
            dgEvents.CurrentCell = dgEvents("EventText", SelRowIndex)
        End If
    End Sub
    ''' <summary>
    ''' Asks for a picture or audio file and returns a name to store. A cancel returns the old name,
    ''' and a refusal to copy returns "".
    ''' </summary>
    Private Function SelectFile(ByVal kind As String, ByVal fileName As String) As String
        Dim newFileName As String = fileName
        Dim OpenFileDialog1 As New OpenFileDialog
        ' The media path has its backslashes removed before use, and the same string is later
        ' tested with Contains to decide whether the file is already in that folder.
        OpenFileDialog1.InitialDirectory = MainMediaPath.Replace("\", "")
        Select Case kind
            Case "Picture"
                OpenFileDialog1.Filter = "Image Files(*.BMP;*.JPG;*.GIF;*.PNG;*.TIF)|*.BMP;*.JPG;*.GIF;*.PNG;*.TIF"
            Case "Audio"
                OpenFileDialog1.Filter = "Audio Files(*.MP3;*.SND;*.WAV;*.WMA;*.WMV)|*.MP3;*.SND;*.WAV;*.WMA;*.WMV"
        End Select
        OpenFileDialog1.FileName = fileName
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            newFileName = OpenFileDialog1.FileName
            Select Case kind
                Case "Picture"
                Case "Audio"
            End Select
            ' A file from outside the folder is kept only when the user answers Yes. A file
            ' already inside the folder skips the question and takes the copy branch.
            If Not OpenFileDialog1.FileName.Contains(OpenFileDialog1.InitialDirectory) AndAlso MsgBox(gTrans(הקובץ_הנבחר_הוא_מספריה_אחרת_העתק_לספריית_המדיה, InterfaceLanguage), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.MsgBoxRtlReading) <> MsgBoxResult.Yes Then
                newFileName = ""
            Else
                CopyFileToSelectDir(OpenFileDialog1.FileName, OpenFileDialog1.InitialDirectory)
                ' Only the bare file name is returned, so stored names are relative to the media
                ' folder.
                newFileName = New System.IO.FileInfo(OpenFileDialog1.FileName).Name
            End If
        Else
            newFileName = fileName
        End If
        Return newFileName
    End Function
    Public WriteOnly Property conAllBackColor() As Color
        Set(ByVal value As Color)
            BackColor = value
            lblTitle.BackColor = value
            tsEvents.BackColor = value
        End Set
    End Property
    ''' <summary>
    ''' Every save goes through this method, so every save clears the unsaved flag, even when the
    ''' file is written to a different path.
    ''' </summary>
    Public Sub Save_Events_Table(ByVal Filename As String, ByVal Dt As DataTable)
        SaveSimpleDataTable(Filename, Dt)
        prFileChanged = False
    End Sub
    ''' <summary>
    ''' Deletes every ticked row after one confirmation. The selected row supplies only the message
    ''' title.
    ''' </summary>
    Private Sub tsbDeleteEvent_Click(sender As Object, e As EventArgs) Handles tsbDeleteEvent.Click
        Dim OK As Integer
        Dim strEvent As String
        Try
            ' An out-of-range SelRowIndex throws here, so the title falls back to a fixed word.
            strEvent = DvEvents(SelRowIndex)("EventText")
        Catch ex As Exception
            strEvent = "Nothing"
        End Try
        Dim nSelected As Int16 = 0
        For i As Int16 = 0 To DvEvents.Count - 1
            If DvEvents(i)("ToDuplicate") = True Then
                nSelected += 1
            End If
        Next
        ' With nothing ticked, no message box is shown and OK stays 0. That is not vbYes, so
        ' nothing is deleted.
        If nSelected > 1 Then
            OK = MsgBox(nSelected.ToString & " " & gTrans(האירועים_המסומנים_ימחקו, InterfaceLanguage), vbYesNo Or vbMsgBoxRight, "")
        ElseIf nSelected = 1 Then
            OK = MsgBox(gTrans(האירוע_המסומן_ימחק, InterfaceLanguage), vbYesNo, strEvent)
        End If
        If OK = vbYes Then
            ' The loop runs backwards because each Delete removes the row from the view and moves
            ' the later rows down one index.
            For i As Int16 = DvEvents.Count - 1 To 0 Step -1
                If DvEvents(i)("ToDuplicate") = True Then
                    DvEvents(i).Delete()
                End If
            Next
            dtEvents.AcceptChanges()
            prFileChanged = True
        End If
    End Sub
    Private Sub btnMute_Click()
        SendMessageW(Handle, WM_APPCOMMAND, Handle, APPCOMMAND_VOLUME_MUTE)
    End Sub
    Private Sub ucPrivateEvents_Load(sender As Object, e As EventArgs) Handles Me.Load
        UpdateTitle()
    End Sub
    ''' <summary>
    ''' NewEvent True fills in the defaults, and False copies CopyOfEvent column by column. In both
    ''' cases the row gets the next free ID and the editor opens, and cancelling the editor removes
    ''' the row again.
    ''' </summary>
    Private Sub Sub_Add_Event(ByVal NewEvent As Boolean)
        Dim Dv As DataRowView = DvEvents.AddNew
        If NewEvent Then
            SetDefaultEvent(Dv, myIsJewish, pSettings.Advance)
        Else
            For i As Int16 = 0 To DvEvents.Table.Columns.Count - 1
                Dim ColumnName As String = DvEvents.Table.Columns(i).ColumnName
                ' Values are matched by column position, which works because Sub_Copy_Event built
                ' the array from the same table's columns.
                Dv(ColumnName) = CopyOfEvent(i)
            Next
        End If
        ' With IDs "0000" to "0004", the new row gets "0005", and a new event is named "New 0005".
        Dim ID As String = Format(MaxID() + 1, "0000")
        Dv("ID") = ID
        If NewEvent Then Dv("EventText") = "New " & ID
        Dv.EndEdit()
        ' EndEdit places the row at its sorted position, so it is found again by its ID and not by
        ' its index.
        SignRow(ID)
        prFileChanged = True
        Dim EditMode As Boolean = False
        Sub_EditEvent(EditMode)
    End Sub
    ''' <summary>
    ''' Returns the highest ID, or -1 for an empty view so that the first new row gets "0000". Val
    ''' turns an ID that is not a number into 0.
    ''' </summary>
    Private Function MaxID() As Int16
        Dim ID As Int16 = -1
        For i As Int16 = 0 To DvEvents.Count - 1
            Dim rowID As Int16 = Val(DvEvents(i)("ID"))
            If rowID > ID Then ID = rowID
        Next
        Return ID
    End Function
    Private Sub tsbEditEvent_Click(sender As Object, e As EventArgs) Handles tsbEditEvent.Click
        Dim EditMode As Boolean = True
        Sub_EditEvent(EditMode)
    End Sub
    ''' <summary>
    ''' Opens the editor on the selected row. EditMode False is used for new rows, and for those a
    ''' cancel deletes the row.
    ''' </summary>
    Private Sub Sub_EditEvent(ByVal EditMode As Boolean)
        If SelRowIndex <= DvEvents.Count - 1 Then
            ' Committing first means that the delete or write-back below acts on a clean row.
            dtEvents.AcceptChanges()
            With frmEditEvent
                BindDataRowViewToForm(DvEvents(SelRowIndex))
                ' The ID is read before the dialog opens, so the row can be found again after a
                ' changed Start has moved it.
                Dim ID As String = DvEvents(SelRowIndex)("ID")
                .IsOkExit = False
                .ShowDialog()
                If Not .IsOkExit And Not EditMode Then
                    DvEvents(SelRowIndex).Delete()
                    dtEvents.AcceptChanges()
                    prFileChanged = True
                Else
                    If .IsOkExit Then
                        BindDataRowView_From_Form(DvEvents(SelRowIndex))
                        dtEvents.AcceptChanges()
                        ' Saving can change Start, which moves the row in the sorted view, so the
                        ' row is found again by ID.
                        If DvEvents.Count > 0 Then SignRow(ID)
                        prFileChanged = True
                    End If
                End If
            End With
        End If
    End Sub
    ''' <summary>
    ''' Copies one row into the editor form. Times are stored as text, then placed on a fixed date
    ''' because the pickers hold full dates.
    ''' </summary>
    Private Sub BindDataRowViewToForm(ByVal Drv As DataRowView)
        With frmEditEvent
            .prInterfaceLanguage = pSettings.InterfaceLanguage
            .txtEventText.Text = Drv("EventText").ToString
            .chkDay1.Checked = Drv("w1")
            .chkDay2.Checked = Drv("w2")
            .chkDay3.Checked = Drv("w3")
            .chkDay4.Checked = Drv("w4")
            .chkDay5.Checked = Drv("w5")
            .chkDay6.Checked = Drv("w6")
            .chkDay7.Checked = Drv("w7")
            ' Only the middle sub-event is set up as a folder, and only its order box stays
            ' visible.
            .ucSubEvents(1).prIsFolder = True
            For i As Int16 = 0 To 2
                .ucSubEvents(i).SetFileList()
            Next
            ' Advance comes first, so that an advanced event's end is not made to follow its start.
            .chkAdvance.Checked = Drv("Advance")
            Dim [Start] As TimeSpan = StringToTimeSpan(Drv("Start").ToString)
            Dim [End] As TimeSpan = StringToTimeSpan(Drv("End").ToString)
            ' A stored start of "08:15:30" becomes 08:15:30 on 1 January 2000.
            .dtpStart.Value = New Date(2000, 1, 1).AddSeconds([Start].TotalSeconds)
            .dtpEnd.Value = New Date(2000, 1, 1).AddSeconds([End].TotalSeconds)
            .ucSubEvents(0).PropertiesStr = Drv("SubEvevtPro0")
            .ucSubEvents(1).PropertiesStr = Drv("SubEvevtPro1")
            .ucSubEvents(2).PropertiesStr = Drv("SubEvevtPro2")
            .ucEditUrl1.txtUrl.Text = Drv("URL").ToString
            ' A negative order is replaced by 1 in the row itself, before the value is used as an
            ' index into the list.
            If Drv("Music_Order") < 0 Then Drv("Music_Order") = CByte(1)
            .ucSubEvents(1).cmbOrder.SelectedIndex = Drv("Music_Order")
            .ucSubEvents(0).cmbOrder.Visible = False
            .ucSubEvents(2).cmbOrder.Visible = False
            .lblIconFilename.Text = Drv("Icon_FN").ToString
        End With
    End Sub
    ''' <summary>
    ''' Writes the form back to the row. It also rebuilds the display columns and audio summaries,
    ''' because the grid shows those columns and not the raw ones.
    ''' </summary>
    Private Sub BindDataRowView_From_Form(ByRef Drv As DataRowView)
        With frmEditEvent
            Drv("EventText") = .txtEventText.Text
            Drv("w1") = .chkDay1.Checked
            Drv("w2") = .chkDay2.Checked
            Drv("w3") = .chkDay3.Checked
            Drv("w4") = .chkDay4.Checked
            Drv("w5") = .chkDay5.Checked
            Drv("w6") = .chkDay6.Checked
            Drv("w7") = .chkDay7.Checked
            Drv("SubEvevtPro0") = .ucSubEvents(0).PropertiesStr
            Drv("SubEvevtPro1") = .ucSubEvents(1).PropertiesStr
            Drv("SubEvevtPro2") = .ucSubEvents(2).PropertiesStr
            Drv("URL") = .ucEditUrl1.txtUrl.Text
            Drv("Advance") = .chkAdvance.Checked
            ' Only the time of day is kept, as whole seconds. 08:15:30 is 29730 seconds and is
            ' stored as "08:15:30".
            Drv("Start") = New TimeSpan(0, 0, CInt(.dtpStart.Value.TimeOfDay.TotalSeconds)).ToString
            Drv("End") = New TimeSpan(0, 0, CInt(.dtpEnd.Value.TimeOfDay.TotalSeconds)).ToString
            Drv("StartView") = FormatDateTime(.dtpStart.Value, DateFormat.LongTime)
            Drv("EndView") = FormatDateTime(.dtpEnd.Value, DateFormat.LongTime)
            Dim OrderM As Int32 = .ucSubEvents(1).cmbOrder.SelectedIndex
            ' An order box with nothing selected reports -1, and that is stored as 0.
            If OrderM < 0 Then OrderM = 0
            Drv("Music_Order") = OrderM
            ' Only the background sub-event, number 1, is summarised with the flag True.
            Drv("AudioInfo0") = GetSubAudioInfo(Drv("SubEvevtPro0"), False)
            Drv("AudioInfo1") = GetSubAudioInfo(Drv("SubEvevtPro1"), True)
            Drv("AudioInfo2") = GetSubAudioInfo(Drv("SubEvevtPro2"), False)
            Drv("Icon_FN") = .lblIconFilename.Text
        End With
    End Sub
    Private Sub tsbSave_Click(sender As Object, e As EventArgs) Handles tsbSave.Click
        Save_Events_Table(prFileName, dtEvents)
        prFileChanged = False
    End Sub
    ''' <summary>
    ''' The table is written to the chosen path, but myFilename does not change, so the next save
    ''' still goes to the current file.
    ''' </summary>
    Private Sub tsbSaveAs_Click(sender As Object, e As EventArgs) Handles tsbSaveAs.Click
        Dim FileDialog1 As New SaveFileDialog()
        FileDialog1.FileName = ""
        FileDialog1.Filter = "Events Files (*.Events)|*.Events"
        If FileDialog1.ShowDialog() = DialogResult.OK Then
            Save_Events_Table(FileDialog1.FileName, dtEvents)
        End If
    End Sub
    Private Sub tsbCopy_Click(sender As Object, e As EventArgs) Handles tsbCopy.Click
        Sub_Copy_Event()
    End Sub
    Private Sub tsbPaste_Click(sender As Object, e As EventArgs) Handles tsbPaste.Click
        Sub_Paste_Event()
    End Sub
    ''' <summary>
    ''' Copies the selected row as text, one entry per table column. UpdateTitle then enables Paste.
    ''' </summary>
    Private Sub Sub_Copy_Event()
        Dim cols As Int16 = DvEvents.Table.Columns.Count
        ReDim CopyOfEvent(cols - 1)
        For i As Int16 = 0 To cols - 1
            Dim ColumnName As String = DvEvents.Table.Columns(i).ColumnName
            CopyOfEvent(i) = DvEvents(SelRowIndex)(ColumnName).ToString
        Next
        UpdateTitle()
    End Sub
    ''' <summary>
    ''' Pasting with nothing copied only beeps. A copied row is added as a new event through
    ''' Sub_Add_Event.
    ''' </summary>
    Private Sub Sub_Paste_Event()
        If CopyOfEvent Is Nothing Then
            Beep()
            Exit Sub
        End If
        If CopyOfEvent.Length > 0 Then
            Dim EditMode As Boolean = False
            Sub_Add_Event(EditMode)
        Else
            Beep()
        End If
    End Sub
    Private Sub tsbAddEvent_Click(sender As Object, e As EventArgs) Handles tsbAddEvent.Click
        Dim EditMode As Boolean = True
        Sub_Add_Event(EditMode)
    End Sub
    ''' <summary>
    ''' Opens the equaliser with the selected row's three sub-events. On OK, it writes the same
    ''' three property strings to every ticked row.
    ''' </summary>
    Private Sub tsbMusicEQ_Click(sender As Object, e As EventArgs) Handles tsbMusicEQ.Click
        With frmEqual
            .prInterfaceLanguage = InterfaceLanguage
            .ucSubEvents(0).PropertiesStr = DvEvents(SelRowIndex)("SubEvevtPro0").ToString
            .ucSubEvents(1).PropertiesStr = DvEvents(SelRowIndex)("SubEvevtPro1").ToString
            .ucSubEvents(2).PropertiesStr = DvEvents(SelRowIndex)("SubEvevtPro2").ToString
            .ShowDialog()
            If .DialogResult = DialogResult.OK Then
                ' Grid rows and DvEvents rows share indexes, because the grid is bound to
                ' DvEvents.
                For i As Int16 = 0 To dgEvents.Rows.Count - 1
                    If DvEvents(i)("ToDuplicate") = True Then
                        For j As Int16 = 0 To 2
                            ' Replacing "0" with the loop number gives the names SubEvevtPro0 to
                            ' SubEvevtPro2 and AudioInfo0 to AudioInfo2.
                            Dim SubEvevtProStr As String = "SubEvevtPro0".Replace("0", j.ToString)
                            DvEvents(i)(SubEvevtProStr) = .ucSubEvents(j).PropertiesStr
                            DvEvents(i)("AudioInfo0".Replace("0", j.ToString)) = GetSubAudioInfo(DvEvents(i)(SubEvevtProStr), j = 1)
                        Next
                    End If
                Next
                prFileChanged = True
            End If
        End With
        dtEvents.AcceptChanges()
        dgEvents.EndEdit()
    End Sub
    Private Sub dgEvents_KeyDown(sender As Object, e As KeyEventArgs) Handles dgEvents.KeyDown
    End Sub
    Private Sub dgEvents_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgEvents.RowEnter
        If e.RowIndex >= 0 Then
            SelRowIndex = e.RowIndex
        End If
    End Sub
    ''' <summary>
    ''' Selection changes are ignored until the main form reports that loading has finished. After
    ''' that, each change moves SelRowIndex to the first selected cell and refreshes the buttons.
    ''' </summary>
    Private Sub dgEvents_SelectionChanged(sender As Object, e As EventArgs) Handles dgEvents.SelectionChanged
        If frmMain.AfterLoad Then
            Try
                If dgEvents.SelectedCells.Count > 0 Then
                    SelRowIndex = dgEvents.SelectedCells(0).RowIndex
                End If
                UpdateTitle()
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Clicking the tick column's header ticks or clears every row.
    ''' </summary>
    Private Sub dgEvents_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgEvents.ColumnHeaderMouseClick
        If dgEvents.Columns(e.ColumnIndex).Name = "ToDuplicate" Then
            prSelectState = Not prSelectState
        End If
    End Sub
    ''' <summary>
    ''' Moving the current cell to the name column also moves the grid's own selection to that row.
    ''' </summary>
    Private Sub dgEvents_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgEvents.RowHeaderMouseClick
        If e.RowIndex >= 0 Then
            SelRowIndex = e.RowIndex
            dgEvents.CurrentCell = dgEvents("EventText", SelRowIndex)
        End If
    End Sub
    ''' <summary>
    ''' Handles typed start and end times. It parses the text into the stored time, then rewrites
    ''' the display text in long-time format.
    ''' </summary>
    Private Sub dgEvents_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgEvents.CellValueChanged
        ' The column is taken from the last clicked cell, SelColIndex, and not from the event
        ' arguments.
        If SelColIndex = dgEvents.Columns("StartView").Index Then
            Dim ViewStart As String = dgEvents("StartView", SelRowIndex).Value.ToString
            With DvEvents(SelRowIndex)
                .Item("Start") = StringToTimeSpan(ViewStart).ToString
                Dim [Start] As TimeSpan = StringToTimeSpan(.Item("Start").ToString)
                ' The time is placed on 1 January 2000 only so that FormatDateTime can show it.
                Dim StartV As DateTime = New Date(2000, 1, 1).AddHours([Start].TotalHours)
                Dim id As String = .Item("ID")
                .Item("StartView") = FormatDateTime(StartV, DateFormat.LongTime)
                ' Start is a sort key, so committing can move the row, and the row is found again
                ' by its ID.
                .EndEdit()
                SignRow(id)
            End With
        End If
        If SelColIndex = dgEvents.Columns("EndView").Index Then
            Dim ViewEnd As String = dgEvents("EndView", SelRowIndex).Value.ToString
            With DvEvents(SelRowIndex)
                .Item("End") = StringToTimeSpan(ViewEnd).ToString
                Dim [End] As TimeSpan = StringToTimeSpan(ViewEnd)
                Dim EndV As DateTime = New Date(2000, 1, 1).AddHours([End].TotalHours)
                Dim id As String = .Item("ID")
                .Item("EndView") = FormatDateTime(EndV, DateFormat.LongTime)
                .EndEdit()
                SignRow(id)
            End With

        End If
    End Sub
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs)
        dgEvents.Columns("1").DefaultCellStyle = New DataGridViewCellStyle()
    End Sub

    Private Sub ucEvents_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Dim H As Int32 = Me.Height
    End Sub
    Private Sub lblTitle_Click(sender As Object, e As EventArgs) Handles lblTitle.Click

    End Sub
    Private Sub lblTitle_DoubleClick(sender As Object, e As EventArgs) Handles lblTitle.DoubleClick

    End Sub

    Private Sub tsbImport_Click(sender As Object, e As EventArgs) Handles tsbImport.Click
        Try
            MsgBox("טען מערכת שעות", MsgBoxStyle.OkCancel)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Copies every event to the clipboard as one line each: name, start and end separated by tabs,
    ''' in sorted order, such as "Break", a tab, "10:00:00", a tab, "10:15:00".
    ''' </summary>
    Private Sub tsbExport_Click(sender As Object, e As EventArgs) Handles tsbExport.Click
        Dim cbStr As String = ""
        For i As Int16 = 0 To DvEvents.Count - 1
            With DvEvents(i)
                cbStr += .Item("EventText").ToString & vbTab & .Item("Start").ToString & vbTab & .Item("End").ToString & vbNewLine
            End With
        Next
        Clipboard.SetText(cbStr)
        Beep()
    End Sub
End Class
